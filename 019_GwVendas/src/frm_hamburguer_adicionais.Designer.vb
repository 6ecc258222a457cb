<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_hamburguer_adicionais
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_hamburguer_adicionais))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lciBase = New DevExpress.XtraLayout.LayoutControl()
        Me.btnNovaObs = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEditaObs = New DevExpress.XtraEditors.SimpleButton()
        Me.tcObs = New DevExpress.XtraEditors.TileControl()
        Me.tcProdutos = New DevExpress.XtraEditors.TileControl()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciProdutos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciObs = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnLimpa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnNovo = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lciBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lciBase.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciObs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnLimpa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnNovo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lciBase
        '
        Me.lciBase.AllowCustomization = False
        Me.lciBase.Controls.Add(Me.btnNovaObs)
        Me.lciBase.Controls.Add(Me.btnEditaObs)
        Me.lciBase.Controls.Add(Me.tcObs)
        Me.lciBase.Controls.Add(Me.tcProdutos)
        Me.lciBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lciBase.Location = New System.Drawing.Point(0, 0)
        Me.lciBase.Name = "lciBase"
        Me.lciBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lciBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lciBase.Root = Me.LayoutControlGroup1
        Me.lciBase.Size = New System.Drawing.Size(1024, 768)
        Me.lciBase.TabIndex = 0
        Me.lciBase.Text = "LayoutControl1"
        '
        'btnNovaObs
        '
        Me.btnNovaObs.ImageOptions.Image = CType(resources.GetObject("btnNovaObs.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNovaObs.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnNovaObs.Location = New System.Drawing.Point(2, 665)
        Me.btnNovaObs.Name = "btnNovaObs"
        Me.btnNovaObs.Size = New System.Drawing.Size(50, 45)
        Me.btnNovaObs.TabIndex = 7
        '
        'btnEditaObs
        '
        Me.btnEditaObs.ImageOptions.Image = CType(resources.GetObject("btnEditaObs.ImageOptions.Image"), System.Drawing.Image)
        Me.btnEditaObs.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnEditaObs.Location = New System.Drawing.Point(2, 616)
        Me.btnEditaObs.Name = "btnEditaObs"
        Me.btnEditaObs.Size = New System.Drawing.Size(50, 45)
        Me.btnEditaObs.TabIndex = 6
        '
        'tcObs
        '
        Me.tcObs.Location = New System.Drawing.Point(56, 616)
        Me.tcObs.Name = "tcObs"
        Me.tcObs.Size = New System.Drawing.Size(966, 150)
        Me.tcObs.TabIndex = 5
        Me.tcObs.Text = "TileControl2"
        '
        'tcProdutos
        '
        Me.tcProdutos.Location = New System.Drawing.Point(2, 2)
        Me.tcProdutos.Name = "tcProdutos"
        Me.tcProdutos.Size = New System.Drawing.Size(1020, 610)
        Me.tcProdutos.TabIndex = 4
        Me.tcProdutos.Text = "TileControl1"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciProdutos, Me.lciObs, Me.lciBtnLimpa, Me.lciBtnNovo})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1024, 768)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'lciProdutos
        '
        Me.lciProdutos.Control = Me.tcProdutos
        Me.lciProdutos.Location = New System.Drawing.Point(0, 0)
        Me.lciProdutos.MinSize = New System.Drawing.Size(204, 24)
        Me.lciProdutos.Name = "lciProdutos"
        Me.lciProdutos.Size = New System.Drawing.Size(1024, 614)
        Me.lciProdutos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciProdutos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciProdutos.TextVisible = False
        '
        'lciObs
        '
        Me.lciObs.Control = Me.tcObs
        Me.lciObs.Location = New System.Drawing.Point(54, 614)
        Me.lciObs.MaxSize = New System.Drawing.Size(0, 154)
        Me.lciObs.MinSize = New System.Drawing.Size(210, 154)
        Me.lciObs.Name = "lciObs"
        Me.lciObs.Size = New System.Drawing.Size(970, 154)
        Me.lciObs.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciObs.TextSize = New System.Drawing.Size(0, 0)
        Me.lciObs.TextVisible = False
        '
        'lciBtnLimpa
        '
        Me.lciBtnLimpa.Control = Me.btnEditaObs
        Me.lciBtnLimpa.Location = New System.Drawing.Point(0, 614)
        Me.lciBtnLimpa.MaxSize = New System.Drawing.Size(54, 49)
        Me.lciBtnLimpa.MinSize = New System.Drawing.Size(54, 49)
        Me.lciBtnLimpa.Name = "lciBtnLimpa"
        Me.lciBtnLimpa.Size = New System.Drawing.Size(54, 49)
        Me.lciBtnLimpa.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnLimpa.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnLimpa.TextVisible = False
        '
        'lciBtnNovo
        '
        Me.lciBtnNovo.Control = Me.btnNovaObs
        Me.lciBtnNovo.Location = New System.Drawing.Point(0, 663)
        Me.lciBtnNovo.MaxSize = New System.Drawing.Size(54, 49)
        Me.lciBtnNovo.MinSize = New System.Drawing.Size(54, 49)
        Me.lciBtnNovo.Name = "lciBtnNovo"
        Me.lciBtnNovo.Size = New System.Drawing.Size(54, 105)
        Me.lciBtnNovo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnNovo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnNovo.TextVisible = False
        '
        'frm_hamburguer_adicionais
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.ControlBox = False
        Me.Controls.Add(Me.lciBase)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frm_hamburguer_adicionais"
        Me.ShowInTaskbar = False
        Me.Text = "frm_hamburguer_adicionais"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.lciBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lciBase.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciObs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnLimpa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnNovo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents lciBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents tcObs As DevExpress.XtraEditors.TileControl
    Friend WithEvents tcProdutos As DevExpress.XtraEditors.TileControl
    Friend WithEvents lciProdutos As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciObs As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnEditaObs As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnLimpa As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnNovaObs As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnNovo As DevExpress.XtraLayout.LayoutControlItem
End Class
