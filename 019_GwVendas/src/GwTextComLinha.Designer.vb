<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GwTextComLinha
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
        Me.txt = New DevExpress.XtraEditors.TextEdit()
        Me.pcBase = New System.Windows.Forms.Panel()
        CType(Me.txt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcBase.SuspendLayout()
        Me.SuspendLayout()
        '
        'txt
        '
        Me.txt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt.Location = New System.Drawing.Point(7, 10)
        Me.txt.Name = "txt"
        Me.txt.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.txt.Properties.Appearance.Options.UseFont = True
        Me.txt.Properties.Appearance.Options.UseForeColor = True
        Me.txt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.txt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txt.Properties.AutoHeight = False
        Me.txt.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txt.Size = New System.Drawing.Size(36, 30)
        Me.txt.TabIndex = 0
        '
        'pcBase
        '
        Me.pcBase.BackgroundImage = My.Resources.Resources.fundoTextBase202
        Me.pcBase.Controls.Add(Me.txt)
        Me.pcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pcBase.Location = New System.Drawing.Point(0, 0)
        Me.pcBase.Name = "pcBase"
        Me.pcBase.Size = New System.Drawing.Size(50, 50)
        Me.pcBase.TabIndex = 1
        '
        'GwTextComLinha
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.pcBase)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.MaximumSize = New System.Drawing.Size(0, 50)
        Me.MinimumSize = New System.Drawing.Size(50, 50)
        Me.Name = "GwTextComLinha"
        Me.Size = New System.Drawing.Size(50, 50)
        CType(Me.txt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcBase.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pcBase As System.Windows.Forms.Panel
    Public WithEvents txt As DevExpress.XtraEditors.TextEdit

End Class
