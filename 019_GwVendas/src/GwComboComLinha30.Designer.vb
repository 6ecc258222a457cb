<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GwComboComLinha30
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.pnlCbo = New System.Windows.Forms.Panel()
        Me.cbo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lcGrpBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciPnlCbo = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        Me.pnlCbo.SuspendLayout()
        CType(Me.cbo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPnlCbo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.pnlCbo)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 0)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcGrpBase
        Me.lcBase.Size = New System.Drawing.Size(29, 30)
        Me.lcBase.TabIndex = 0
        Me.lcBase.Text = "LayoutControl1"
        '
        'pnlCbo
        '
        Me.pnlCbo.BackgroundImage = My.Resources.Resources.FundoTextSemFocus230x30
        Me.pnlCbo.Controls.Add(Me.cbo)
        Me.pnlCbo.Location = New System.Drawing.Point(0, 0)
        Me.pnlCbo.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlCbo.Name = "pnlCbo"
        Me.pnlCbo.Size = New System.Drawing.Size(29, 30)
        Me.pnlCbo.TabIndex = 4
        '
        'cbo
        '
        Me.cbo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbo.EditValue = ""
        Me.cbo.Location = New System.Drawing.Point(3, 3)
        Me.cbo.Margin = New System.Windows.Forms.Padding(0)
        Me.cbo.Name = "cbo"
        Me.cbo.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.cbo.Properties.Appearance.Options.UseFont = True
        Me.cbo.Properties.Appearance.Options.UseForeColor = True
        Me.cbo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.cbo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cbo.Properties.AutoHeight = False
        Me.cbo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cbo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbo.Size = New System.Drawing.Size(23, 20)
        Me.cbo.TabIndex = 0
        '
        'lcGrpBase
        '
        Me.lcGrpBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBase.GroupBordersVisible = False
        Me.lcGrpBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciPnlCbo})
        Me.lcGrpBase.Name = "lcGrpBase"
        Me.lcGrpBase.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcGrpBase.Size = New System.Drawing.Size(29, 30)
        Me.lcGrpBase.TextVisible = False
        '
        'lciPnlCbo
        '
        Me.lciPnlCbo.Control = Me.pnlCbo
        Me.lciPnlCbo.Location = New System.Drawing.Point(0, 0)
        Me.lciPnlCbo.MinSize = New System.Drawing.Size(1, 30)
        Me.lciPnlCbo.Name = "lciPnlCbo"
        Me.lciPnlCbo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciPnlCbo.Size = New System.Drawing.Size(29, 30)
        Me.lciPnlCbo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPnlCbo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPnlCbo.TextVisible = False
        '
        'GwComboComLinha30
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lcBase)
        Me.MaximumSize = New System.Drawing.Size(0, 30)
        Me.MinimumSize = New System.Drawing.Size(0, 30)
        Me.Name = "GwComboComLinha30"
        Me.Size = New System.Drawing.Size(29, 30)
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        Me.pnlCbo.ResumeLayout(False)
        CType(Me.cbo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPnlCbo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcGrpBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents pnlCbo As System.Windows.Forms.Panel
    Friend WithEvents lciPnlCbo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cbo As DevExpress.XtraEditors.ComboBoxEdit

End Class
