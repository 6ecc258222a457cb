<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_codigo_ifood
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_codigo_ifood))
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnConcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.lblMensagemUserCode = New DevExpress.XtraEditors.LabelControl()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.btnUrl = New DevExpress.XtraEditors.SimpleButton()
        Me.txtUrl = New DevExpress.XtraEditors.TextEdit()
        Me.txtUserCode = New DevExpress.XtraEditors.TextEdit()
        Me.lblMinutos = New DevExpress.XtraEditors.LabelControl()
        Me.lblMensagemRelogio = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodigoAutorizacao = New DevExpress.XtraEditors.TextEdit()
        Me.lblMensagemAutorizacao = New DevExpress.XtraEditors.LabelControl()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciRelogio = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciUserCode = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciUrl = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnUrl = New DevExpress.XtraLayout.LayoutControlItem()
        Me.timerUserCode = New System.Windows.Forms.Timer(Me.components)
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtUrl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUserCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoAutorizacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciRelogio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciUserCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciUrl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnUrl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarButtonItem1, Me.btnVoltar, Me.btnConcluir})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 4
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.TabletOffice
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowDisplayOptionsMenuButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersInFormCaption = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.ShowQatLocationSelector = False
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(448, 29)
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Sair" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.BarButtonItem1.Id = 1
        Me.BarButtonItem1.ImageOptions.Image = CType(resources.GetObject("BarButtonItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar"
        Me.btnVoltar.Id = 2
        Me.btnVoltar.ImageOptions.Image = CType(resources.GetObject("btnVoltar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'btnConcluir
        '
        Me.btnConcluir.Caption = "Concluir"
        Me.btnConcluir.Id = 3
        Me.btnConcluir.ImageOptions.Image = CType(resources.GetObject("btnConcluir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnConcluir.Name = "btnConcluir"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnVoltar)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "RibbonPageGroup1"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnConcluir)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "RibbonPageGroup2"
        '
        'lblMensagemUserCode
        '
        Me.lblMensagemUserCode.Appearance.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.lblMensagemUserCode.Appearance.Options.UseFont = True
        Me.lblMensagemUserCode.Location = New System.Drawing.Point(12, 12)
        Me.lblMensagemUserCode.Name = "lblMensagemUserCode"
        Me.lblMensagemUserCode.Size = New System.Drawing.Size(356, 46)
        Me.lblMensagemUserCode.StyleController = Me.LayoutControl1
        Me.lblMensagemUserCode.TabIndex = 1
        Me.lblMensagemUserCode.Text = "Por favor peça ao logista que autorize este" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "aplicativo com o seguinte código:"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.btnUrl)
        Me.LayoutControl1.Controls.Add(Me.txtUrl)
        Me.LayoutControl1.Controls.Add(Me.txtUserCode)
        Me.LayoutControl1.Controls.Add(Me.lblMinutos)
        Me.LayoutControl1.Controls.Add(Me.lblMensagemRelogio)
        Me.LayoutControl1.Controls.Add(Me.txtCodigoAutorizacao)
        Me.LayoutControl1.Controls.Add(Me.lblMensagemAutorizacao)
        Me.LayoutControl1.Controls.Add(Me.lblMensagemUserCode)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 29)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(448, 248)
        Me.LayoutControl1.TabIndex = 4
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'btnUrl
        '
        Me.btnUrl.ImageOptions.Image = CType(resources.GetObject("btnUrl.ImageOptions.Image"), System.Drawing.Image)
        Me.btnUrl.Location = New System.Drawing.Point(396, 96)
        Me.btnUrl.Name = "btnUrl"
        Me.btnUrl.Size = New System.Drawing.Size(40, 52)
        Me.btnUrl.StyleController = Me.LayoutControl1
        Me.btnUrl.TabIndex = 9
        '
        'txtUrl
        '
        Me.txtUrl.Location = New System.Drawing.Point(12, 118)
        Me.txtUrl.MenuManager = Me.RibbonControl1
        Me.txtUrl.Name = "txtUrl"
        Me.txtUrl.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUrl.Properties.Appearance.Options.UseFont = True
        Me.txtUrl.Properties.ReadOnly = True
        Me.txtUrl.Size = New System.Drawing.Size(380, 26)
        Me.txtUrl.StyleController = Me.LayoutControl1
        Me.txtUrl.TabIndex = 8
        '
        'txtUserCode
        '
        Me.txtUserCode.Location = New System.Drawing.Point(12, 62)
        Me.txtUserCode.MenuManager = Me.RibbonControl1
        Me.txtUserCode.Name = "txtUserCode"
        Me.txtUserCode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.txtUserCode.Properties.Appearance.Options.UseFont = True
        Me.txtUserCode.Properties.Appearance.Options.UseTextOptions = True
        Me.txtUserCode.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtUserCode.Properties.ReadOnly = True
        Me.txtUserCode.Size = New System.Drawing.Size(424, 30)
        Me.txtUserCode.StyleController = Me.LayoutControl1
        Me.txtUserCode.TabIndex = 7
        '
        'lblMinutos
        '
        Me.lblMinutos.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblMinutos.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblMinutos.Appearance.Options.UseFont = True
        Me.lblMinutos.Appearance.Options.UseForeColor = True
        Me.lblMinutos.Location = New System.Drawing.Point(117, 152)
        Me.lblMinutos.Name = "lblMinutos"
        Me.lblMinutos.Size = New System.Drawing.Size(319, 13)
        Me.lblMinutos.StyleController = Me.LayoutControl1
        Me.lblMinutos.TabIndex = 6
        '
        'lblMensagemRelogio
        '
        Me.lblMensagemRelogio.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblMensagemRelogio.Appearance.Options.UseForeColor = True
        Me.lblMensagemRelogio.Location = New System.Drawing.Point(12, 152)
        Me.lblMensagemRelogio.Name = "lblMensagemRelogio"
        Me.lblMensagemRelogio.Size = New System.Drawing.Size(101, 13)
        Me.lblMensagemRelogio.StyleController = Me.LayoutControl1
        Me.lblMensagemRelogio.TabIndex = 5
        Me.lblMensagemRelogio.Text = "O Código expira em: "
        '
        'txtCodigoAutorizacao
        '
        Me.txtCodigoAutorizacao.EditValue = ""
        Me.txtCodigoAutorizacao.Location = New System.Drawing.Point(12, 192)
        Me.txtCodigoAutorizacao.MenuManager = Me.RibbonControl1
        Me.txtCodigoAutorizacao.Name = "txtCodigoAutorizacao"
        Me.txtCodigoAutorizacao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.txtCodigoAutorizacao.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoAutorizacao.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodigoAutorizacao.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtCodigoAutorizacao.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodigoAutorizacao.Size = New System.Drawing.Size(424, 30)
        Me.txtCodigoAutorizacao.StyleController = Me.LayoutControl1
        Me.txtCodigoAutorizacao.TabIndex = 4
        '
        'lblMensagemAutorizacao
        '
        Me.lblMensagemAutorizacao.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblMensagemAutorizacao.Appearance.Options.UseFont = True
        Me.lblMensagemAutorizacao.Location = New System.Drawing.Point(12, 169)
        Me.lblMensagemAutorizacao.Name = "lblMensagemAutorizacao"
        Me.lblMensagemAutorizacao.Size = New System.Drawing.Size(378, 19)
        Me.lblMensagemAutorizacao.StyleController = Me.LayoutControl1
        Me.lblMensagemAutorizacao.TabIndex = 3
        Me.lblMensagemAutorizacao.Text = "Insira o código de autorização que aparece no portal:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.lciRelogio, Me.lciUserCode, Me.lciUrl, Me.lciBtnUrl})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(448, 409)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.lblMensagemUserCode
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(428, 50)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.lblMensagemAutorizacao
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 157)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(428, 23)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtCodigoAutorizacao
        Me.LayoutControlItem4.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItem4.FillControlToClientArea = False
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 180)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(428, 48)
        Me.LayoutControlItem4.Text = "Código de autorização:"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.lblMensagemRelogio
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 140)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(105, 17)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'lciRelogio
        '
        Me.lciRelogio.Control = Me.lblMinutos
        Me.lciRelogio.Location = New System.Drawing.Point(105, 140)
        Me.lciRelogio.Name = "lciRelogio"
        Me.lciRelogio.Size = New System.Drawing.Size(323, 17)
        Me.lciRelogio.TextSize = New System.Drawing.Size(0, 0)
        Me.lciRelogio.TextVisible = False
        '
        'lciUserCode
        '
        Me.lciUserCode.Control = Me.txtUserCode
        Me.lciUserCode.Location = New System.Drawing.Point(0, 50)
        Me.lciUserCode.Name = "lciUserCode"
        Me.lciUserCode.Size = New System.Drawing.Size(428, 34)
        Me.lciUserCode.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciUserCode.TextSize = New System.Drawing.Size(0, 0)
        Me.lciUserCode.TextVisible = False
        '
        'lciUrl
        '
        Me.lciUrl.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciUrl.AppearanceItemCaption.Options.UseFont = True
        Me.lciUrl.Control = Me.txtUrl
        Me.lciUrl.Location = New System.Drawing.Point(0, 84)
        Me.lciUrl.MaxSize = New System.Drawing.Size(0, 56)
        Me.lciUrl.MinSize = New System.Drawing.Size(153, 56)
        Me.lciUrl.Name = "lciUrl"
        Me.lciUrl.Size = New System.Drawing.Size(384, 56)
        Me.lciUrl.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciUrl.Text = "Url de Validação (Acesse por está url para validação)"
        Me.lciUrl.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciUrl.TextSize = New System.Drawing.Size(372, 19)
        '
        'lciBtnUrl
        '
        Me.lciBtnUrl.Control = Me.btnUrl
        Me.lciBtnUrl.Location = New System.Drawing.Point(384, 84)
        Me.lciBtnUrl.MaxSize = New System.Drawing.Size(44, 0)
        Me.lciBtnUrl.MinSize = New System.Drawing.Size(44, 26)
        Me.lciBtnUrl.Name = "lciBtnUrl"
        Me.lciBtnUrl.Size = New System.Drawing.Size(44, 56)
        Me.lciBtnUrl.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnUrl.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnUrl.TextVisible = False
        '
        'timerUserCode
        '
        Me.timerUserCode.Interval = 1000
        '
        'frm_codigo_ifood
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(448, 277)
        Me.ControlBox = False
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frm_codigo_ifood"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Autorizar loja"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtUrl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUserCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoAutorizacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciRelogio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciUserCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciUrl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnUrl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents lblMensagemUserCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents txtCodigoAutorizacao As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblMensagemAutorizacao As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents timerUserCode As Timer
    Friend WithEvents lblMinutos As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMensagemRelogio As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciRelogio As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtUserCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciUserCode As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnConcluir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents txtUrl As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciUrl As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnUrl As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnUrl As DevExpress.XtraLayout.LayoutControlItem
End Class
