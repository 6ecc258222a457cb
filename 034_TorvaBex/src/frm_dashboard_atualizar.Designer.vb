<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_dashboard_atualizar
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
    <System.Diagnostics.DebuggerStepThrough()>
        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container()
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_dashboard_atualizar))
            Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
            Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
            Me.btnAtualizar = New DevExpress.XtraBars.BarButtonItem()
            Me.btnFechar = New DevExpress.XtraBars.BarButtonItem()
            Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
            Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
            Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
            Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
            Me.txtIdLoja = New DevExpress.XtraEditors.TextEdit()
            Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
            Me.lblFantasia = New DevExpress.XtraEditors.LabelControl()
            Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
            Me.txtLog = New DevExpress.XtraEditors.MemoEdit()
            Me.tmrThead = New System.Windows.Forms.Timer(Me.components)
            Me.prgBarra = New DevExpress.XtraEditors.ProgressBarControl()
            CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txtIdLoja.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txtLog.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.prgBarra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'RibbonControl1
            '
            Me.RibbonControl1.ExpandCollapseItem.Id = 0
            Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnAtualizar, Me.btnFechar})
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
            Me.RibbonControl1.Size = New System.Drawing.Size(618, 94)
            Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
            Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
            Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
            '
            'btnAtualizar
            '
            Me.btnAtualizar.Caption = "Atualizar"
            Me.btnAtualizar.Id = 1
            Me.btnAtualizar.ImageOptions.Image = CType(resources.GetObject("btnAtualizar.ImageOptions.Image"), System.Drawing.Image)
            Me.btnAtualizar.ImageOptions.LargeImage = CType(resources.GetObject("btnAtualizar.ImageOptions.LargeImage"), System.Drawing.Image)
            Me.btnAtualizar.Name = "btnAtualizar"
            '
            'btnFechar
            '
            Me.btnFechar.Caption = "Fechar"
            Me.btnFechar.Id = 2
            Me.btnFechar.ImageOptions.Image = CType(resources.GetObject("btnFechar.ImageOptions.Image"), System.Drawing.Image)
            Me.btnFechar.ImageOptions.LargeImage = CType(resources.GetObject("btnFechar.ImageOptions.LargeImage"), System.Drawing.Image)
            Me.btnFechar.Name = "btnFechar"
            '
            'RibbonPage1
            '
            Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2})
            Me.RibbonPage1.Name = "RibbonPage1"
            Me.RibbonPage1.Text = "RibbonPage1"
            '
            'RibbonPageGroup1
            '
            Me.RibbonPageGroup1.AllowTextClipping = False
            Me.RibbonPageGroup1.ItemLinks.Add(Me.btnAtualizar)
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
            'RibbonStatusBar1
            '
            Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 345)
            Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
            Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
            Me.RibbonStatusBar1.Size = New System.Drawing.Size(618, 28)
            '
            'txtIdLoja
            '
            Me.txtIdLoja.Location = New System.Drawing.Point(12, 125)
            Me.txtIdLoja.MenuManager = Me.RibbonControl1
            Me.txtIdLoja.Name = "txtIdLoja"
            Me.txtIdLoja.Size = New System.Drawing.Size(100, 20)
            Me.txtIdLoja.TabIndex = 2
            '
            'LabelControl1
            '
            Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.LabelControl1.Appearance.Options.UseFont = True
            Me.LabelControl1.Appearance.Options.UseForeColor = True
            Me.LabelControl1.Location = New System.Drawing.Point(12, 106)
            Me.LabelControl1.Name = "LabelControl1"
            Me.LabelControl1.Size = New System.Drawing.Size(349, 13)
            Me.LabelControl1.TabIndex = 3
            Me.LabelControl1.Text = "Id da Loja(Caso não informe será realizada em todos as lojas)"
            '
            'lblFantasia
            '
            Me.lblFantasia.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblFantasia.Appearance.Options.UseFont = True
            Me.lblFantasia.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
            Me.lblFantasia.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
            Me.lblFantasia.Location = New System.Drawing.Point(118, 125)
            Me.lblFantasia.Name = "lblFantasia"
            Me.lblFantasia.Size = New System.Drawing.Size(492, 20)
            Me.lblFantasia.TabIndex = 4
            '
            'LabelControl2
            '
            Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.LabelControl2.Appearance.Options.UseFont = True
            Me.LabelControl2.Appearance.Options.UseForeColor = True
            Me.LabelControl2.Location = New System.Drawing.Point(12, 150)
            Me.LabelControl2.Name = "LabelControl2"
            Me.LabelControl2.Size = New System.Drawing.Size(20, 13)
            Me.LabelControl2.TabIndex = 10
            Me.LabelControl2.Text = "Log"
            '
            'txtLog
            '
            Me.txtLog.Location = New System.Drawing.Point(12, 164)
            Me.txtLog.MenuManager = Me.RibbonControl1
            Me.txtLog.Name = "txtLog"
            Me.txtLog.Size = New System.Drawing.Size(598, 151)
            Me.txtLog.TabIndex = 9
            '
            'tmrThead
            '
            Me.tmrThead.Interval = 1000
            '
            'prgBarra
            '
            Me.prgBarra.Location = New System.Drawing.Point(12, 321)
            Me.prgBarra.MenuManager = Me.RibbonControl1
            Me.prgBarra.Name = "prgBarra"
            Me.prgBarra.Size = New System.Drawing.Size(598, 18)
            Me.prgBarra.TabIndex = 11
            '
            'frm_dashboard_atualizar
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.ClientSize = New System.Drawing.Size(618, 373)
            Me.ControlBox = False
            Me.Controls.Add(Me.prgBarra)
            Me.Controls.Add(Me.LabelControl2)
            Me.Controls.Add(Me.txtLog)
            Me.Controls.Add(Me.lblFantasia)
            Me.Controls.Add(Me.LabelControl1)
            Me.Controls.Add(Me.txtIdLoja)
            Me.Controls.Add(Me.RibbonStatusBar1)
            Me.Controls.Add(Me.RibbonControl1)
            Me.KeyPreview = True
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "frm_dashboard_atualizar"
            Me.ShowInTaskbar = False
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Me.Text = "Atualização DashBoard"
            CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txtIdLoja.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txtLog.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.prgBarra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents btnAtualizar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFechar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents txtIdLoja As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFantasia As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLog As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents tmrThead As Timer
    Friend WithEvents prgBarra As DevExpress.XtraEditors.ProgressBarControl
End Class
