<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_cadastro_grupo_fiscal_Pis_Cofins_01_02_03_99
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_grupo_fiscal_Pis_Cofins_01_02_03_99))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.pnlBaseCalculo = New DevExpress.XtraEditors.PanelControl()
        Me.txtAliquotaImposto = New DevExpress.XtraEditors.TextEdit()
        Me.lcGrpBasePis = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciAliquotaImposto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciPnlBaseCalculo = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.pnlBaseCalculo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAliquotaImposto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBasePis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAliquotaImposto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPnlBaseCalculo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FormAssistant1
        '
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.pnlBaseCalculo)
        Me.lcBase.Controls.Add(Me.txtAliquotaImposto)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 0)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcGrpBasePis
        Me.lcBase.Size = New System.Drawing.Size(800, 250)
        Me.lcBase.TabIndex = 0
        Me.lcBase.Text = "LayoutControl1"
        '
        'pnlBaseCalculo
        '
        Me.pnlBaseCalculo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBaseCalculo.Location = New System.Drawing.Point(216, 12)
        Me.pnlBaseCalculo.Name = "pnlBaseCalculo"
        Me.pnlBaseCalculo.Size = New System.Drawing.Size(220, 220)
        Me.pnlBaseCalculo.TabIndex = 5
        '
        'txtAliquotaImposto
        '
        Me.txtAliquotaImposto.Location = New System.Drawing.Point(12, 28)
        Me.txtAliquotaImposto.Name = "txtAliquotaImposto"
        Me.txtAliquotaImposto.Properties.Appearance.Options.UseTextOptions = True
        Me.txtAliquotaImposto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtAliquotaImposto.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAliquotaImposto.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtAliquotaImposto.Properties.MaxLength = 5
        Me.txtAliquotaImposto.Size = New System.Drawing.Size(200, 20)
        Me.txtAliquotaImposto.TabIndex = 4
        '
        'lcGrpBasePis
        '
        Me.lcGrpBasePis.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBasePis.GroupBordersVisible = False
        Me.lcGrpBasePis.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciAliquotaImposto, Me.EmptySpaceItem1, Me.lciPnlBaseCalculo})
        Me.lcGrpBasePis.Name = "lcGrpBasePis"
        Me.lcGrpBasePis.Size = New System.Drawing.Size(800, 250)
        Me.lcGrpBasePis.TextVisible = False
        '
        'lciAliquotaImposto
        '
        Me.lciAliquotaImposto.Control = Me.txtAliquotaImposto
        Me.lciAliquotaImposto.Location = New System.Drawing.Point(0, 0)
        Me.lciAliquotaImposto.MaxSize = New System.Drawing.Size(204, 40)
        Me.lciAliquotaImposto.MinSize = New System.Drawing.Size(204, 40)
        Me.lciAliquotaImposto.Name = "lciAliquotaImposto"
        Me.lciAliquotaImposto.Size = New System.Drawing.Size(204, 40)
        Me.lciAliquotaImposto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciAliquotaImposto.Text = "Alíquota Imposto"
        Me.lciAliquotaImposto.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciAliquotaImposto.TextSize = New System.Drawing.Size(81, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 40)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(204, 190)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciPnlBaseCalculo
        '
        Me.lciPnlBaseCalculo.Control = Me.pnlBaseCalculo
        Me.lciPnlBaseCalculo.Location = New System.Drawing.Point(204, 0)
        Me.lciPnlBaseCalculo.MaxSize = New System.Drawing.Size(224, 224)
        Me.lciPnlBaseCalculo.MinSize = New System.Drawing.Size(224, 224)
        Me.lciPnlBaseCalculo.Name = "lciPnlBaseCalculo"
        Me.lciPnlBaseCalculo.Size = New System.Drawing.Size(576, 230)
        Me.lciPnlBaseCalculo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPnlBaseCalculo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPnlBaseCalculo.TextVisible = False
        '
        'frm_cadastro_grupo_fiscal_Pis_Cofins_01_02_03_99
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 250)
        Me.Controls.Add(Me.lcBase)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_cadastro_grupo_fiscal_Pis_Cofins_01_02_03_99"
        Me.ShowInTaskbar = False
        Me.Text = "Grupo PIS 01"
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.pnlBaseCalculo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAliquotaImposto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBasePis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAliquotaImposto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPnlBaseCalculo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcGrpBasePis As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents txtAliquotaImposto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciAliquotaImposto As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents pnlBaseCalculo As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lciPnlBaseCalculo As DevExpress.XtraLayout.LayoutControlItem
End Class
