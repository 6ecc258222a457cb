<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cadastro_grupo_fiscal_base_calculo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_grupo_fiscal_base_calculo))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.grpBaseCalculo = New DevExpress.XtraEditors.GroupControl()
        Me.lcBaseGrupoBox = New DevExpress.XtraLayout.LayoutControl()
        Me.chkAdicionarAcrescimo = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAdicionarSeguro = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAdicionarFrete = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAdicionarIpi = New DevExpress.XtraEditors.CheckEdit()
        Me.lcGrpBaseCalculoGrupoBox = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciAdicionarIpi = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciAdicionarFrete = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciAdicionarSeguro = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciAdicionarAcrescimo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcGrpBaseIcmsBaseCalculo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lcigrpBaseCalculo = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.grpBaseCalculo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBaseCalculo.SuspendLayout()
        CType(Me.lcBaseGrupoBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseGrupoBox.SuspendLayout()
        CType(Me.chkAdicionarAcrescimo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAdicionarSeguro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAdicionarFrete.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAdicionarIpi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBaseCalculoGrupoBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAdicionarIpi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAdicionarFrete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAdicionarSeguro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAdicionarAcrescimo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBaseIcmsBaseCalculo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcigrpBaseCalculo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.grpBaseCalculo)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 0)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcGrpBaseIcmsBaseCalculo
        Me.lcBase.Size = New System.Drawing.Size(220, 220)
        Me.lcBase.TabIndex = 0
        Me.lcBase.Text = "LayoutControl1"
        '
        'grpBaseCalculo
        '
        Me.grpBaseCalculo.Appearance.BackColor = System.Drawing.Color.White
        Me.grpBaseCalculo.Appearance.Options.UseBackColor = True
        Me.grpBaseCalculo.Controls.Add(Me.lcBaseGrupoBox)
        Me.grpBaseCalculo.Location = New System.Drawing.Point(24, 24)
        Me.grpBaseCalculo.Name = "grpBaseCalculo"
        Me.grpBaseCalculo.Size = New System.Drawing.Size(172, 172)
        Me.grpBaseCalculo.TabIndex = 4
        Me.grpBaseCalculo.Text = "Base de Cálculo"
        '
        'lcBaseGrupoBox
        '
        Me.lcBaseGrupoBox.Controls.Add(Me.chkAdicionarAcrescimo)
        Me.lcBaseGrupoBox.Controls.Add(Me.chkAdicionarSeguro)
        Me.lcBaseGrupoBox.Controls.Add(Me.chkAdicionarFrete)
        Me.lcBaseGrupoBox.Controls.Add(Me.chkAdicionarIpi)
        Me.lcBaseGrupoBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBaseGrupoBox.Location = New System.Drawing.Point(2, 20)
        Me.lcBaseGrupoBox.Name = "lcBaseGrupoBox"
        Me.lcBaseGrupoBox.Root = Me.lcGrpBaseCalculoGrupoBox
        Me.lcBaseGrupoBox.Size = New System.Drawing.Size(168, 150)
        Me.lcBaseGrupoBox.TabIndex = 0
        Me.lcBaseGrupoBox.Text = "LayoutControl1"
        '
        'chkAdicionarAcrescimo
        '
        Me.chkAdicionarAcrescimo.Location = New System.Drawing.Point(12, 81)
        Me.chkAdicionarAcrescimo.Name = "chkAdicionarAcrescimo"
        Me.chkAdicionarAcrescimo.Properties.Caption = "Adicionar Acréscimo"
        Me.chkAdicionarAcrescimo.Size = New System.Drawing.Size(144, 19)
        Me.chkAdicionarAcrescimo.StyleController = Me.lcBaseGrupoBox
        Me.chkAdicionarAcrescimo.TabIndex = 1
        '
        'chkAdicionarSeguro
        '
        Me.chkAdicionarSeguro.Location = New System.Drawing.Point(12, 58)
        Me.chkAdicionarSeguro.Name = "chkAdicionarSeguro"
        Me.chkAdicionarSeguro.Properties.Caption = "Adicionar Seguro"
        Me.chkAdicionarSeguro.Size = New System.Drawing.Size(144, 19)
        Me.chkAdicionarSeguro.StyleController = Me.lcBaseGrupoBox
        Me.chkAdicionarSeguro.TabIndex = 2
        '
        'chkAdicionarFrete
        '
        Me.chkAdicionarFrete.Location = New System.Drawing.Point(12, 35)
        Me.chkAdicionarFrete.Name = "chkAdicionarFrete"
        Me.chkAdicionarFrete.Properties.Caption = "Adicionar Frete"
        Me.chkAdicionarFrete.Size = New System.Drawing.Size(144, 19)
        Me.chkAdicionarFrete.StyleController = Me.lcBaseGrupoBox
        Me.chkAdicionarFrete.TabIndex = 3
        '
        'chkAdicionarIpi
        '
        Me.chkAdicionarIpi.Location = New System.Drawing.Point(12, 12)
        Me.chkAdicionarIpi.Name = "chkAdicionarIpi"
        Me.chkAdicionarIpi.Properties.Caption = "Adicionar IPI"
        Me.chkAdicionarIpi.Size = New System.Drawing.Size(144, 19)
        Me.chkAdicionarIpi.StyleController = Me.lcBaseGrupoBox
        Me.chkAdicionarIpi.TabIndex = 4
        '
        'lcGrpBaseCalculoGrupoBox
        '
        Me.lcGrpBaseCalculoGrupoBox.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBaseCalculoGrupoBox.GroupBordersVisible = False
        Me.lcGrpBaseCalculoGrupoBox.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciAdicionarIpi, Me.EmptySpaceItem1, Me.lciAdicionarFrete, Me.lciAdicionarSeguro, Me.lciAdicionarAcrescimo})
        Me.lcGrpBaseCalculoGrupoBox.Name = "lcGrpBaseCalculoGrupoBox"
        Me.lcGrpBaseCalculoGrupoBox.Size = New System.Drawing.Size(168, 150)
        Me.lcGrpBaseCalculoGrupoBox.TextVisible = False
        '
        'lciAdicionarIpi
        '
        Me.lciAdicionarIpi.Control = Me.chkAdicionarIpi
        Me.lciAdicionarIpi.Location = New System.Drawing.Point(0, 0)
        Me.lciAdicionarIpi.Name = "lciAdicionarIpi"
        Me.lciAdicionarIpi.Size = New System.Drawing.Size(148, 23)
        Me.lciAdicionarIpi.TextSize = New System.Drawing.Size(0, 0)
        Me.lciAdicionarIpi.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 92)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(148, 38)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciAdicionarFrete
        '
        Me.lciAdicionarFrete.Control = Me.chkAdicionarFrete
        Me.lciAdicionarFrete.Location = New System.Drawing.Point(0, 23)
        Me.lciAdicionarFrete.Name = "lciAdicionarFrete"
        Me.lciAdicionarFrete.Size = New System.Drawing.Size(148, 23)
        Me.lciAdicionarFrete.TextSize = New System.Drawing.Size(0, 0)
        Me.lciAdicionarFrete.TextVisible = False
        '
        'lciAdicionarSeguro
        '
        Me.lciAdicionarSeguro.Control = Me.chkAdicionarSeguro
        Me.lciAdicionarSeguro.Location = New System.Drawing.Point(0, 46)
        Me.lciAdicionarSeguro.Name = "lciAdicionarSeguro"
        Me.lciAdicionarSeguro.Size = New System.Drawing.Size(148, 23)
        Me.lciAdicionarSeguro.TextSize = New System.Drawing.Size(0, 0)
        Me.lciAdicionarSeguro.TextVisible = False
        '
        'lciAdicionarAcrescimo
        '
        Me.lciAdicionarAcrescimo.Control = Me.chkAdicionarAcrescimo
        Me.lciAdicionarAcrescimo.Location = New System.Drawing.Point(0, 69)
        Me.lciAdicionarAcrescimo.Name = "lciAdicionarAcrescimo"
        Me.lciAdicionarAcrescimo.Size = New System.Drawing.Size(148, 23)
        Me.lciAdicionarAcrescimo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciAdicionarAcrescimo.TextVisible = False
        '
        'lcGrpBaseIcmsBaseCalculo
        '
        Me.lcGrpBaseIcmsBaseCalculo.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBaseIcmsBaseCalculo.GroupBordersVisible = False
        Me.lcGrpBaseIcmsBaseCalculo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.lcGrpBaseIcmsBaseCalculo.Name = "lcGrpBaseIcmsBaseCalculo"
        Me.lcGrpBaseIcmsBaseCalculo.Size = New System.Drawing.Size(220, 220)
        Me.lcGrpBaseIcmsBaseCalculo.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup1
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(200, 200)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1})
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcigrpBaseCalculo})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(176, 176)
        '
        'lcigrpBaseCalculo
        '
        Me.lcigrpBaseCalculo.Control = Me.grpBaseCalculo
        Me.lcigrpBaseCalculo.Location = New System.Drawing.Point(0, 0)
        Me.lcigrpBaseCalculo.Name = "lcigrpBaseCalculo"
        Me.lcigrpBaseCalculo.Size = New System.Drawing.Size(176, 176)
        Me.lcigrpBaseCalculo.TextSize = New System.Drawing.Size(0, 0)
        Me.lcigrpBaseCalculo.TextVisible = False
        '
        'frm_cadastro_grupo_fiscal_base_calculo
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(220, 220)
        Me.Controls.Add(Me.lcBase)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_cadastro_grupo_fiscal_base_calculo"
        Me.ShowInTaskbar = False
        Me.Text = "Grupo Base de Cálculo"
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.grpBaseCalculo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBaseCalculo.ResumeLayout(False)
        CType(Me.lcBaseGrupoBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseGrupoBox.ResumeLayout(False)
        CType(Me.chkAdicionarAcrescimo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAdicionarSeguro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAdicionarFrete.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAdicionarIpi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBaseCalculoGrupoBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAdicionarIpi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAdicionarFrete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAdicionarSeguro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAdicionarAcrescimo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBaseIcmsBaseCalculo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcigrpBaseCalculo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Protected WithEvents lcGrpBaseCalculoGrupoBox As DevExpress.XtraLayout.LayoutControlGroup
    Protected WithEvents grpBaseCalculo As DevExpress.XtraEditors.GroupControl
    Protected WithEvents lcGrpBaseIcmsBaseCalculo As DevExpress.XtraLayout.LayoutControlGroup
    Protected WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Protected WithEvents lciAdicionarIpi As DevExpress.XtraLayout.LayoutControlItem
    Protected WithEvents lciAdicionarFrete As DevExpress.XtraLayout.LayoutControlItem
    Protected WithEvents lciAdicionarSeguro As DevExpress.XtraLayout.LayoutControlItem
    Protected WithEvents lciAdicionarAcrescimo As DevExpress.XtraLayout.LayoutControlItem
    Protected WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Protected WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Protected WithEvents lcBaseGrupoBox As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents chkAdicionarAcrescimo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAdicionarSeguro As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAdicionarFrete As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAdicionarIpi As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcigrpBaseCalculo As DevExpress.XtraLayout.LayoutControlItem
End Class
