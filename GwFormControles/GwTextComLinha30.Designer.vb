<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GwTextComLinha30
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
        Me.lcGrpBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.pnlText = New System.Windows.Forms.Panel()
        Me.txt = New DevExpress.XtraEditors.TextEdit()
        Me.lciPnlTxt = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlText.SuspendLayout()
        CType(Me.txt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPnlTxt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.pnlText)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 0)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcGrpBase
        Me.lcBase.Size = New System.Drawing.Size(265, 30)
        Me.lcBase.TabIndex = 0
        Me.lcBase.Text = "LayoutControl1"
        '
        'lcGrpBase
        '
        Me.lcGrpBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBase.GroupBordersVisible = False
        Me.lcGrpBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciPnlTxt})
        Me.lcGrpBase.Name = "lcGrpBase"
        Me.lcGrpBase.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcGrpBase.Size = New System.Drawing.Size(265, 30)
        Me.lcGrpBase.TextVisible = False
        '
        'pnlText
        '
        Me.pnlText.BackgroundImage = Global.GwFormControles.My.Resources.Resources.FundoTextSemFocus230x30
        Me.pnlText.Controls.Add(Me.txt)
        Me.pnlText.Location = New System.Drawing.Point(0, 0)
        Me.pnlText.Name = "pnlText"
        Me.pnlText.Size = New System.Drawing.Size(265, 30)
        Me.pnlText.TabIndex = 4
        '
        'txt
        '
        Me.txt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt.Location = New System.Drawing.Point(3, 2)
        Me.txt.Name = "txt"
        Me.txt.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.txt.Properties.Appearance.Options.UseFont = True
        Me.txt.Properties.Appearance.Options.UseForeColor = True
        Me.txt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.txt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txt.Properties.AutoHeight = False
        Me.txt.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txt.Size = New System.Drawing.Size(257, 27)
        Me.txt.TabIndex = 0
        '
        'lciPnlTxt
        '
        Me.lciPnlTxt.Control = Me.pnlText
        Me.lciPnlTxt.Location = New System.Drawing.Point(0, 0)
        Me.lciPnlTxt.MinSize = New System.Drawing.Size(1, 20)
        Me.lciPnlTxt.Name = "lciPnlTxt"
        Me.lciPnlTxt.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciPnlTxt.Size = New System.Drawing.Size(265, 30)
        Me.lciPnlTxt.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPnlTxt.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPnlTxt.TextVisible = False
        '
        'GwTextComLinha30
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lcBase)
        Me.Name = "GwTextComLinha30"
        Me.Size = New System.Drawing.Size(265, 30)
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlText.ResumeLayout(False)
        CType(Me.txt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPnlTxt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcGrpBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents pnlText As Panel
    Public WithEvents txt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciPnlTxt As DevExpress.XtraLayout.LayoutControlItem
End Class
