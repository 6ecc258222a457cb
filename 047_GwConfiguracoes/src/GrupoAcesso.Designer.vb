<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GrupoAcesso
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
        Me.components = New System.ComponentModel.Container()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.xtb_grupo_acesso = New DevExpress.XtraEditors.TextEdit()
        Me.NORTHLayoutControlGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.xtb_grupo_acesso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NORTHLayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.xtb_grupo_acesso)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.NORTHLayoutControlGroup
        Me.LayoutControl1.Size = New System.Drawing.Size(192, 153)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'xtb_grupo_acesso
        '
        Me.xtb_grupo_acesso.Location = New System.Drawing.Point(29, 44)
        Me.xtb_grupo_acesso.Name = "xtb_grupo_acesso"
        Me.xtb_grupo_acesso.Properties.MaxLength = 50
        Me.xtb_grupo_acesso.Size = New System.Drawing.Size(134, 20)
        Me.xtb_grupo_acesso.StyleController = Me.LayoutControl1
        Me.xtb_grupo_acesso.TabIndex = 11
        '
        'NORTHLayoutControlGroup
        '
        Me.NORTHLayoutControlGroup.CustomizationFormText = "NORTHLayoutControlGroup"
        Me.NORTHLayoutControlGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.NORTHLayoutControlGroup.GroupBordersVisible = False
        Me.NORTHLayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.EmptySpaceItem2})
        Me.NORTHLayoutControlGroup.Location = New System.Drawing.Point(0, 0)
        Me.NORTHLayoutControlGroup.Name = "NORTHLayoutControlGroup"
        Me.NORTHLayoutControlGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.NORTHLayoutControlGroup.Size = New System.Drawing.Size(192, 153)
        Me.NORTHLayoutControlGroup.Text = "NORTHLayoutControlGroup"
        Me.NORTHLayoutControlGroup.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.xtb_grupo_acesso
        Me.LayoutControlItem5.CustomizationFormText = "Grupo/Acesso:"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 41)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(166, 24)
        Me.LayoutControlItem5.Text = "Grupo/Acesso:"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(95, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 65)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(172, 68)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'GrupoAcesso
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.DoubleBuffered = True
        Me.Name = "GrupoAcesso"
        Me.Size = New System.Drawing.Size(192, 153)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.xtb_grupo_acesso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NORTHLayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents xtb_grupo_acesso As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NORTHLayoutControlGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem

End Class
