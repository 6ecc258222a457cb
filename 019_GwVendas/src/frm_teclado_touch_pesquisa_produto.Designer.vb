<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_teclado_touch_pesquisa_produto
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
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.pnlTeclado = New DevExpress.XtraEditors.PanelControl()
        Me.lcGrpBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.pnlTeclado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcBase
        '
        Me.lcBase.Controls.Add(Me.pnlTeclado)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 0)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.Root = Me.lcGrpBase
        Me.lcBase.Size = New System.Drawing.Size(808, 226)
        Me.lcBase.TabIndex = 0
        Me.lcBase.Text = "LayoutControl1"
        '
        'pnlTeclado
        '
        Me.pnlTeclado.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlTeclado.Location = New System.Drawing.Point(2, 2)
        Me.pnlTeclado.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlTeclado.Name = "pnlTeclado"
        Me.pnlTeclado.Size = New System.Drawing.Size(804, 222)
        Me.pnlTeclado.TabIndex = 4
        '
        'lcGrpBase
        '
        Me.lcGrpBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBase.GroupBordersVisible = False
        Me.lcGrpBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.lcGrpBase.Name = "lcGrpBase"
        Me.lcGrpBase.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcGrpBase.Size = New System.Drawing.Size(808, 226)
        Me.lcGrpBase.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.pnlTeclado
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(808, 226)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'frm_teclado_touch_pesquisa_produto
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(808, 226)
        Me.Controls.Add(Me.lcBase)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm_teclado_touch_pesquisa_produto"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_teclado_touch_pesquisa_produto"
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.pnlTeclado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcGrpBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents pnlTeclado As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
End Class
