<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_delivery_detalhe_calendario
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

    'Exigida pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.btnFechaTitulo = New GwFormControles.GwBotaoMenuFechar()
        Me.GwTituloSuperiorBranco1 = New GwFormControles.GwTituloSuperiorBranco()
        Me.lcgTitulo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcRodape = New DevExpress.XtraLayout.LayoutControl()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lcBaseCont = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlProdutos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlPedidos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewPedidos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.lcgTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseCont, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseCont.SuspendLayout()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FormAssistant1
        '
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.btnFechaTitulo)
        Me.lcBase.Controls.Add(Me.GwTituloSuperiorBranco1)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Top
        Me.lcBase.Location = New System.Drawing.Point(0, 0)
        Me.lcBase.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBase.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.Root = Me.lcgTitulo
        Me.lcBase.Size = New System.Drawing.Size(1008, 80)
        Me.lcBase.TabIndex = 0
        Me.lcBase.Text = "LayoutControl1"
        '
        'btnFechaTitulo
        '
        Me.btnFechaTitulo.Location = New System.Drawing.Point(938, 0)
        Me.btnFechaTitulo.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFechaTitulo.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnFechaTitulo.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnFechaTitulo.Name = "btnFechaTitulo"
        Me.btnFechaTitulo.Size = New System.Drawing.Size(70, 80)
        Me.btnFechaTitulo.TabIndex = 5
        '
        'GwTituloSuperiorBranco1
        '
        Me.GwTituloSuperiorBranco1.BackColor = System.Drawing.Color.White
        Me.GwTituloSuperiorBranco1.Location = New System.Drawing.Point(2, 2)
        Me.GwTituloSuperiorBranco1.Name = "GwTituloSuperiorBranco1"
        Me.GwTituloSuperiorBranco1.Size = New System.Drawing.Size(934, 76)
        Me.GwTituloSuperiorBranco1.TabIndex = 4
        Me.GwTituloSuperiorBranco1.Tag = "  Detalhamento dos Pedidos"
        '
        'lcgTitulo
        '
        Me.lcgTitulo.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgTitulo.GroupBordersVisible = False
        Me.lcgTitulo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem4})
        Me.lcgTitulo.Name = "lcgTitulo"
        Me.lcgTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgTitulo.Size = New System.Drawing.Size(1008, 80)
        Me.lcgTitulo.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.GwTituloSuperiorBranco1
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(203, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(938, 80)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.btnFechaTitulo
        Me.LayoutControlItem4.Location = New System.Drawing.Point(938, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'lcRodape
        '
        Me.lcRodape.AllowCustomization = False
        Me.lcRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lcRodape.Location = New System.Drawing.Point(0, 649)
        Me.lcRodape.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcRodape.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcRodape.Name = "lcRodape"
        Me.lcRodape.OptionsFocus.EnableAutoTabOrder = False
        Me.lcRodape.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcRodape.Root = Me.LayoutControlGroup1
        Me.lcRodape.Size = New System.Drawing.Size(1008, 80)
        Me.lcRodape.TabIndex = 1
        Me.lcRodape.Text = "LayoutControl1"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.AppearanceGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.LayoutControlGroup1.AppearanceGroup.Options.UseBackColor = True
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1008, 80)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'lcBaseCont
        '
        Me.lcBaseCont.AllowCustomization = False
        Me.lcBaseCont.Controls.Add(Me.grdControlProdutos)
        Me.lcBaseCont.Controls.Add(Me.grdControlPedidos)
        Me.lcBaseCont.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBaseCont.Location = New System.Drawing.Point(0, 80)
        Me.lcBaseCont.Name = "lcBaseCont"
        Me.lcBaseCont.Root = Me.LayoutControlGroup2
        Me.lcBaseCont.Size = New System.Drawing.Size(1008, 569)
        Me.lcBaseCont.TabIndex = 2
        Me.lcBaseCont.Text = "LayoutControl1"
        '
        'grdControlProdutos
        '
        Me.grdControlProdutos.Location = New System.Drawing.Point(12, 239)
        Me.grdControlProdutos.MainView = Me.grdViewProdutos
        Me.grdControlProdutos.Name = "grdControlProdutos"
        Me.grdControlProdutos.Size = New System.Drawing.Size(984, 318)
        Me.grdControlProdutos.TabIndex = 5
        Me.grdControlProdutos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutos})
        '
        'grdViewProdutos
        '
        Me.grdViewProdutos.GridControl = Me.grdControlProdutos
        Me.grdViewProdutos.Name = "grdViewProdutos"
        '
        'grdControlPedidos
        '
        Me.grdControlPedidos.Location = New System.Drawing.Point(12, 12)
        Me.grdControlPedidos.MainView = Me.grdViewPedidos
        Me.grdControlPedidos.Name = "grdControlPedidos"
        Me.grdControlPedidos.Size = New System.Drawing.Size(984, 223)
        Me.grdControlPedidos.TabIndex = 4
        Me.grdControlPedidos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPedidos})
        '
        'grdViewPedidos
        '
        Me.grdViewPedidos.GridControl = Me.grdControlPedidos
        Me.grdViewPedidos.Name = "grdViewPedidos"
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2})
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1008, 569)
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdControlPedidos
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(104, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(988, 227)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.grdControlProdutos
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 227)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(988, 322)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'frm_delivery_detalhe_calendario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 729)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBaseCont)
        Me.Controls.Add(Me.lcRodape)
        Me.Controls.Add(Me.lcBase)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_delivery_detalhe_calendario"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_delivery_detalhe_calendario"
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.lcgTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcRodape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseCont, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseCont.ResumeLayout(False)
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgTitulo As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcRodape As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcBaseCont As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grdControlProdutos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewProdutos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlPedidos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewPedidos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnFechaTitulo As GwFormControles.GwBotaoMenuFechar
    Friend WithEvents GwTituloSuperiorBranco1 As GwFormControles.GwTituloSuperiorBranco
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
End Class
