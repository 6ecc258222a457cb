<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_alterar_fechamento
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_alterar_fechamento))
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnAlterar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFechar = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.TaskbarAssistant1 = New DevExpress.Utils.Taskbar.TaskbarAssistant()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.labelFechamento = New DevExpress.XtraEditors.LabelControl()
        Me.labelidLoja = New DevExpress.XtraEditors.LabelControl()
        Me.txtFechamentoDestino = New DevExpress.XtraEditors.TextEdit()
        Me.txtIdlojaDestino = New DevExpress.XtraEditors.TextEdit()
        Me.listboxTabelas = New DevExpress.XtraEditors.ListBoxControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.labelNFechamentoOrigem = New DevExpress.XtraEditors.LabelControl()
        Me.labelIdlojaOrigem = New DevExpress.XtraEditors.LabelControl()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFechamentoDestino.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdlojaDestino.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.listboxTabelas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnAlterar, Me.btnFechar})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 3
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
        Me.RibbonControl1.Size = New System.Drawing.Size(470, 94)
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        Me.RibbonControl1.TransparentEditorsMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'btnAlterar
        '
        Me.btnAlterar.Caption = "Alterar (F5)"
        Me.btnAlterar.Id = 1
        Me.btnAlterar.ImageOptions.Image = CType(resources.GetObject("btnAlterar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAlterar.ImageOptions.LargeImage = CType(resources.GetObject("btnAlterar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnAlterar.Name = "btnAlterar"
        '
        'btnFechar
        '
        Me.btnFechar.Caption = "Fechar (ESC)"
        Me.btnFechar.Id = 2
        Me.btnFechar.ImageOptions.Image = CType(resources.GetObject("btnFechar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFechar.ImageOptions.LargeImage = CType(resources.GetObject("btnFechar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnFechar.Name = "btnFechar"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup3})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnAlterar)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnFechar)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'TaskbarAssistant1
        '
        Me.TaskbarAssistant1.ParentControl = Me
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnAlterar)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        '
        'labelFechamento
        '
        Me.labelFechamento.Appearance.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.labelFechamento.Appearance.Options.UseFont = True
        Me.labelFechamento.Location = New System.Drawing.Point(82, 137)
        Me.labelFechamento.Name = "labelFechamento"
        Me.labelFechamento.Size = New System.Drawing.Size(47, 17)
        Me.labelFechamento.TabIndex = 1
        Me.labelFechamento.Text = "nfECHA"
        '
        'labelidLoja
        '
        Me.labelidLoja.Appearance.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.labelidLoja.Appearance.Options.UseFont = True
        Me.labelidLoja.Location = New System.Drawing.Point(299, 137)
        Me.labelidLoja.Name = "labelidLoja"
        Me.labelidLoja.Size = New System.Drawing.Size(62, 17)
        Me.labelidLoja.TabIndex = 2
        Me.labelidLoja.Text = "labelidLoja"
        '
        'txtFechamentoDestino
        '
        Me.txtFechamentoDestino.Location = New System.Drawing.Point(89, 160)
        Me.txtFechamentoDestino.MenuManager = Me.RibbonControl1
        Me.txtFechamentoDestino.Name = "txtFechamentoDestino"
        Me.txtFechamentoDestino.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFechamentoDestino.Properties.Appearance.Options.UseFont = True
        Me.txtFechamentoDestino.Size = New System.Drawing.Size(130, 30)
        Me.txtFechamentoDestino.TabIndex = 3
        '
        'txtIdlojaDestino
        '
        Me.txtIdlojaDestino.Location = New System.Drawing.Point(306, 157)
        Me.txtIdlojaDestino.MenuManager = Me.RibbonControl1
        Me.txtIdlojaDestino.Name = "txtIdlojaDestino"
        Me.txtIdlojaDestino.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIdlojaDestino.Properties.Appearance.Options.UseFont = True
        Me.txtIdlojaDestino.Size = New System.Drawing.Size(130, 30)
        Me.txtIdlojaDestino.TabIndex = 4
        '
        'listboxTabelas
        '
        Me.listboxTabelas.Appearance.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.listboxTabelas.Appearance.Options.UseFont = True
        Me.listboxTabelas.Location = New System.Drawing.Point(21, 210)
        Me.listboxTabelas.Name = "listboxTabelas"
        Me.listboxTabelas.Size = New System.Drawing.Size(435, 283)
        Me.listboxTabelas.TabIndex = 6
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(238, 114)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(46, 17)
        Me.LabelControl2.TabIndex = 8
        Me.LabelControl2.Text = "IDLOJA"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(21, 114)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(86, 17)
        Me.LabelControl3.TabIndex = 9
        Me.LabelControl3.Text = "FECHAMENTO"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(21, 165)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(62, 17)
        Me.LabelControl4.TabIndex = 10
        Me.LabelControl4.Text = "DESTINO:"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(238, 162)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(62, 17)
        Me.LabelControl5.TabIndex = 11
        Me.LabelControl5.Text = "DESTINO:"
        '
        'labelNFechamentoOrigem
        '
        Me.labelNFechamentoOrigem.Appearance.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.labelNFechamentoOrigem.Appearance.Options.UseFont = True
        Me.labelNFechamentoOrigem.Location = New System.Drawing.Point(21, 137)
        Me.labelNFechamentoOrigem.Name = "labelNFechamentoOrigem"
        Me.labelNFechamentoOrigem.Size = New System.Drawing.Size(55, 17)
        Me.labelNFechamentoOrigem.TabIndex = 12
        Me.labelNFechamentoOrigem.Text = "ORIGEM:"
        '
        'labelIdlojaOrigem
        '
        Me.labelIdlojaOrigem.Appearance.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.labelIdlojaOrigem.Appearance.Options.UseFont = True
        Me.labelIdlojaOrigem.Location = New System.Drawing.Point(238, 137)
        Me.labelIdlojaOrigem.Name = "labelIdlojaOrigem"
        Me.labelIdlojaOrigem.Size = New System.Drawing.Size(55, 17)
        Me.labelIdlojaOrigem.TabIndex = 13
        Me.labelIdlojaOrigem.Text = "ORIGEM:"
        '
        'frm_alterar_fechamento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(470, 505)
        Me.ControlBox = False
        Me.Controls.Add(Me.labelIdlojaOrigem)
        Me.Controls.Add(Me.labelNFechamentoOrigem)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.listboxTabelas)
        Me.Controls.Add(Me.txtIdlojaDestino)
        Me.Controls.Add(Me.txtFechamentoDestino)
        Me.Controls.Add(Me.labelidLoja)
        Me.Controls.Add(Me.labelFechamento)
        Me.Controls.Add(Me.RibbonControl1)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_alterar_fechamento"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Alterar Fechamento"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFechamentoDestino.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdlojaDestino.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.listboxTabelas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents btnAlterar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFechar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents TaskbarAssistant1 As DevExpress.Utils.Taskbar.TaskbarAssistant
    Friend WithEvents listboxTabelas As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents txtIdlojaDestino As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFechamentoDestino As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelidLoja As DevExpress.XtraEditors.LabelControl
    Friend WithEvents labelFechamento As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents labelNFechamentoOrigem As DevExpress.XtraEditors.LabelControl
    Friend WithEvents labelIdlojaOrigem As DevExpress.XtraEditors.LabelControl
End Class
