<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GwComboComLinha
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
        Me.cbo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.pcBase = New System.Windows.Forms.Panel()
        CType(Me.cbo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcBase.SuspendLayout()
        Me.SuspendLayout()
        '
        'cbo
        '
        Me.cbo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.cbo.Location = New System.Drawing.Point(8, 11)
        Me.cbo.Name = "cbo"
        Me.cbo.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.cbo.Properties.Appearance.Options.UseFont = True
        Me.cbo.Properties.Appearance.Options.UseForeColor = True
        Me.cbo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.cbo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cbo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cbo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbo.Size = New System.Drawing.Size(34, 30)
        Me.cbo.TabIndex = 0
        '
        'pcBase
        '
        Me.pcBase.BackColor = System.Drawing.Color.White
        Me.pcBase.BackgroundImage = My.Resources.Resources.fundoTextBase202
        Me.pcBase.Controls.Add(Me.cbo)
        Me.pcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pcBase.Location = New System.Drawing.Point(0, 0)
        Me.pcBase.Name = "pcBase"
        Me.pcBase.Size = New System.Drawing.Size(50, 50)
        Me.pcBase.TabIndex = 1
        '
        'GwComboComLinha
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pcBase)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.MaximumSize = New System.Drawing.Size(0, 50)
        Me.MinimumSize = New System.Drawing.Size(50, 50)
        Me.Name = "GwComboComLinha"
        Me.Size = New System.Drawing.Size(50, 50)
        CType(Me.cbo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcBase.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pcBase As System.Windows.Forms.Panel
    Public WithEvents cbo As DevExpress.XtraEditors.ComboBoxEdit

End Class
