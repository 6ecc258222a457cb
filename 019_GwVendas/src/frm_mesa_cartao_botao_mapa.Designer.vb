<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_mesa_cartao_botao_mapa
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
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.btnMapa = New DevExpress.XtraEditors.SimpleButton()
        Me.lcGrpBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciBtnMapa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnMapa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.btnMapa)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 0)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcGrpBase
        Me.lcBase.Size = New System.Drawing.Size(78, 78)
        Me.lcBase.TabIndex = 0
        Me.lcBase.Text = "LayoutControl1"
        '
        'btnMapa
        '
        Me.btnMapa.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnMapa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMapa.ImageOptions.Image = My.Resources.Resources.btn_mapa
        Me.btnMapa.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnMapa.Location = New System.Drawing.Point(0, 0)
        Me.btnMapa.Name = "btnMapa"
        Me.btnMapa.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnMapa.Size = New System.Drawing.Size(78, 78)
        ToolTipTitleItem13.Text = "Mapa"
        ToolTipItem16.LeftIndent = 6
        ToolTipItem16.Text = "Abra o mapa do salão com todas as mesas ou cartões lançados" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Atalho Ctrl+L"
        ToolTipTitleItem14.LeftIndent = 6
        ToolTipTitleItem14.Text = "Cydarel"
        SuperToolTip4.Items.Add(ToolTipTitleItem13)
        SuperToolTip4.Items.Add(ToolTipItem16)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipTitleItem14)
        Me.btnMapa.SuperTip = SuperToolTip4
        Me.btnMapa.TabIndex = 4
        Me.btnMapa.Text = "Mapa"
        Me.btnMapa.ToolTip = "Exibe mapa do Salão"
        Me.btnMapa.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.btnMapa.ToolTipTitle = "Mapa Salão"
        '
        'lcGrpBase
        '
        Me.lcGrpBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBase.GroupBordersVisible = False
        Me.lcGrpBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciBtnMapa})
        Me.lcGrpBase.Name = "Root"
        Me.lcGrpBase.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcGrpBase.Size = New System.Drawing.Size(78, 78)
        Me.lcGrpBase.TextVisible = False
        '
        'lciBtnMapa
        '
        Me.lciBtnMapa.Control = Me.btnMapa
        Me.lciBtnMapa.Location = New System.Drawing.Point(0, 0)
        Me.lciBtnMapa.MinSize = New System.Drawing.Size(78, 78)
        Me.lciBtnMapa.Name = "lciBtnMapa"
        Me.lciBtnMapa.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnMapa.Size = New System.Drawing.Size(78, 78)
        Me.lciBtnMapa.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnMapa.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnMapa.TextVisible = False
        '
        'frm_mesa_cartao_botao_mapa
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(78, 78)
        Me.Controls.Add(Me.lcBase)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximumSize = New System.Drawing.Size(78, 78)
        Me.MinimumSize = New System.Drawing.Size(78, 78)
        Me.Name = "frm_mesa_cartao_botao_mapa"
        Me.ShowInTaskbar = False
        Me.Text = "frm_mesa_cartao_botao_mapa"
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnMapa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcGrpBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnMapa As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnMapa As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant

End Class
