<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GwDataComLinha
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.pcBase = New System.Windows.Forms.Panel()
        Me.dtp = New DevExpress.XtraEditors.DateEdit()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciPainel = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        Me.pcBase.SuspendLayout()
        CType(Me.dtp.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPainel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.BackColor = System.Drawing.Color.White
        Me.lcBase.Controls.Add(Me.pcBase)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 0)
        Me.lcBase.Margin = New System.Windows.Forms.Padding(0)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsFocus.AllowFocusTabbedGroups = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcgBase
        Me.lcBase.Size = New System.Drawing.Size(276, 50)
        Me.lcBase.TabIndex = 0
        Me.lcBase.Text = "LayoutControl1"
        '
        'pcBase
        '
        Me.pcBase.BackgroundImage = My.Resources.Resources.fundoTextBase202
        Me.pcBase.Controls.Add(Me.dtp)
        Me.pcBase.Location = New System.Drawing.Point(0, 0)
        Me.pcBase.Name = "pcBase"
        Me.pcBase.Size = New System.Drawing.Size(276, 50)
        Me.pcBase.TabIndex = 4
        '
        'dtp
        '
        Me.dtp.Anchor = CType(CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles), System.Windows.Forms.AnchorStyles)
        Me.dtp.EditValue = Nothing
        Me.dtp.Location = New System.Drawing.Point(7, 13)
        Me.dtp.Name = "dtp"
        Me.dtp.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtp.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.dtp.Properties.Appearance.Options.UseFont = True
        Me.dtp.Properties.Appearance.Options.UseForeColor = True
        Me.dtp.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.dtp.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtp.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtp.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtp.Size = New System.Drawing.Size(266, 24)
        Me.dtp.TabIndex = 0
        '
        'lcgBase
        '
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciPainel})
        Me.lcgBase.Name = "lcgBase"
        Me.lcgBase.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgBase.Size = New System.Drawing.Size(276, 50)
        Me.lcgBase.TextVisible = False
        '
        'lciPainel
        '
        Me.lciPainel.Control = Me.pcBase
        Me.lciPainel.Location = New System.Drawing.Point(0, 0)
        Me.lciPainel.MinSize = New System.Drawing.Size(1, 24)
        Me.lciPainel.Name = "lciPainel"
        Me.lciPainel.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciPainel.Size = New System.Drawing.Size(276, 50)
        Me.lciPainel.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPainel.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPainel.TextVisible = False
        '
        'GwDataComLinha
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.lcBase)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.MaximumSize = New System.Drawing.Size(0, 50)
        Me.MinimumSize = New System.Drawing.Size(0, 50)
        Me.Name = "GwDataComLinha"
        Me.Size = New System.Drawing.Size(276, 50)
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        Me.pcBase.ResumeLayout(False)
        CType(Me.dtp.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPainel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents pcBase As Panel
    Friend WithEvents lciPainel As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dtp As DevExpress.XtraEditors.DateEdit
End Class
