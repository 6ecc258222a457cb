<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_observacao
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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
        Me.painelTeclado = New DevExpress.XtraEditors.PanelControl()
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcBaseTitulo = New DevExpress.XtraLayout.LayoutControl()
        Me.pcObservacao = New DevExpress.XtraEditors.PanelControl()
        Me.txtObs = New DevExpress.XtraEditors.TextEdit()
        Me.btnGravar = New DevExpress.XtraEditors.SimpleButton()
        Me.lblTitulo = New DevExpress.XtraEditors.LabelControl()
        Me.btnFechar = New DevExpress.XtraEditors.SimpleButton()
        Me.lcgBaseTitulo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciBtnFechar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTitulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnGravar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciObservacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.painelTeclado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseTitulo.SuspendLayout()
        CType(Me.pcObservacao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcObservacao.SuspendLayout()
        CType(Me.txtObs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBaseTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnGravar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciObservacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'painelTeclado
        '
        Me.painelTeclado.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.painelTeclado.Appearance.Options.UseBackColor = True
        Me.painelTeclado.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.painelTeclado.Location = New System.Drawing.Point(8, 86)
        Me.painelTeclado.Name = "painelTeclado"
        Me.painelTeclado.Size = New System.Drawing.Size(804, 222)
        Me.painelTeclado.TabIndex = 5
        '
        'RibbonPage2
        '
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "RibbonPage2"
        '
        'lcBaseTitulo
        '
        Me.lcBaseTitulo.AllowCustomization = False
        Me.lcBaseTitulo.Controls.Add(Me.pcObservacao)
        Me.lcBaseTitulo.Controls.Add(Me.btnGravar)
        Me.lcBaseTitulo.Controls.Add(Me.lblTitulo)
        Me.lcBaseTitulo.Controls.Add(Me.btnFechar)
        Me.lcBaseTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lcBaseTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseTitulo.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseTitulo.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseTitulo.Name = "lcBaseTitulo"
        Me.lcBaseTitulo.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1227, 0, 650, 400))
        Me.lcBaseTitulo.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseTitulo.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseTitulo.Root = Me.lcgBaseTitulo
        Me.lcBaseTitulo.Size = New System.Drawing.Size(822, 80)
        Me.lcBaseTitulo.TabIndex = 7
        Me.lcBaseTitulo.Text = "LayoutControl1"
        '
        'pcObservacao
        '
        Me.pcObservacao.Appearance.BackColor = System.Drawing.Color.White
        Me.pcObservacao.Appearance.Image = Global.GwVendas.My.Resources.Resources.fundo_obs
        Me.pcObservacao.Appearance.Options.UseBackColor = True
        Me.pcObservacao.Appearance.Options.UseImage = True
        Me.pcObservacao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcObservacao.Controls.Add(Me.txtObs)
        Me.pcObservacao.Location = New System.Drawing.Point(302, 20)
        Me.pcObservacao.Margin = New System.Windows.Forms.Padding(0)
        Me.pcObservacao.MaximumSize = New System.Drawing.Size(375, 45)
        Me.pcObservacao.MinimumSize = New System.Drawing.Size(375, 45)
        Me.pcObservacao.Name = "pcObservacao"
        Me.pcObservacao.Size = New System.Drawing.Size(375, 45)
        Me.pcObservacao.TabIndex = 6
        '
        'txtObs
        '
        Me.txtObs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtObs.EditValue = ""
        Me.txtObs.Location = New System.Drawing.Point(26, 6)
        Me.txtObs.Name = "txtObs"
        Me.txtObs.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtObs.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObs.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.txtObs.Properties.Appearance.Options.UseBackColor = True
        Me.txtObs.Properties.Appearance.Options.UseFont = True
        Me.txtObs.Properties.Appearance.Options.UseForeColor = True
        Me.txtObs.Properties.Appearance.Options.UseTextOptions = True
        Me.txtObs.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtObs.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtObs.Size = New System.Drawing.Size(318, 34)
        Me.txtObs.TabIndex = 0
        '
        'btnGravar
        '
        Me.btnGravar.Appearance.BackColor = System.Drawing.Color.White
        Me.btnGravar.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGravar.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnGravar.Appearance.Options.UseBackColor = True
        Me.btnGravar.Appearance.Options.UseFont = True
        Me.btnGravar.Appearance.Options.UseForeColor = True
        Me.btnGravar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnGravar.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.ConfirmaCinzaPadrao40x40
        Me.btnGravar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnGravar.Location = New System.Drawing.Point(702, 0)
        Me.btnGravar.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGravar.MaximumSize = New System.Drawing.Size(60, 80)
        Me.btnGravar.MinimumSize = New System.Drawing.Size(60, 80)
        Me.btnGravar.Name = "btnGravar"
        Me.btnGravar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnGravar.Size = New System.Drawing.Size(60, 80)
        Me.btnGravar.TabIndex = 4
        '
        'lblTitulo
        '
        Me.lblTitulo.Appearance.Font = New System.Drawing.Font("Roboto", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitulo.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblTitulo.Appearance.Options.UseFont = True
        Me.lblTitulo.Appearance.Options.UseForeColor = True
        Me.lblTitulo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblTitulo.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTitulo.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.TituloDesconto
        Me.lblTitulo.Location = New System.Drawing.Point(-2, 0)
        Me.lblTitulo.Margin = New System.Windows.Forms.Padding(0)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(304, 80)
        Me.lblTitulo.TabIndex = 5
        Me.lblTitulo.Text = "   Informe a Observação"
        '
        'btnFechar
        '
        Me.btnFechar.Appearance.BackColor = System.Drawing.Color.White
        Me.btnFechar.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFechar.Appearance.Options.UseBackColor = True
        Me.btnFechar.Appearance.Options.UseFont = True
        Me.btnFechar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnFechar.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.fecharForm40x40
        Me.btnFechar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnFechar.Location = New System.Drawing.Point(762, 0)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnFechar.Size = New System.Drawing.Size(60, 80)
        Me.btnFechar.TabIndex = 4
        '
        'lcgBaseTitulo
        '
        Me.lcgBaseTitulo.AppearanceGroup.BackColor = System.Drawing.Color.White
        Me.lcgBaseTitulo.AppearanceGroup.Options.UseBackColor = True
        Me.lcgBaseTitulo.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBaseTitulo.GroupBordersVisible = False
        Me.lcgBaseTitulo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciBtnFechar, Me.lciTitulo, Me.lciBtnGravar, Me.lciObservacao, Me.EmptySpaceItem1})
        Me.lcgBaseTitulo.Name = "Root"
        Me.lcgBaseTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgBaseTitulo.Size = New System.Drawing.Size(822, 80)
        Me.lcgBaseTitulo.TextVisible = False
        '
        'lciBtnFechar
        '
        Me.lciBtnFechar.Control = Me.btnFechar
        Me.lciBtnFechar.ControlAlignment = System.Drawing.ContentAlignment.TopRight
        Me.lciBtnFechar.Location = New System.Drawing.Point(762, 0)
        Me.lciBtnFechar.MaxSize = New System.Drawing.Size(60, 80)
        Me.lciBtnFechar.MinSize = New System.Drawing.Size(60, 80)
        Me.lciBtnFechar.Name = "lciBtnFechar"
        Me.lciBtnFechar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnFechar.Size = New System.Drawing.Size(60, 80)
        Me.lciBtnFechar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnFechar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnFechar.TextVisible = False
        '
        'lciTitulo
        '
        Me.lciTitulo.AppearanceItemCaption.BackColor = System.Drawing.Color.White
        Me.lciTitulo.AppearanceItemCaption.Options.UseBackColor = True
        Me.lciTitulo.Control = Me.lblTitulo
        Me.lciTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lciTitulo.MinSize = New System.Drawing.Size(70, 17)
        Me.lciTitulo.Name = "lciTitulo"
        Me.lciTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(-2, 0, 0, 0)
        Me.lciTitulo.Size = New System.Drawing.Size(302, 80)
        Me.lciTitulo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTitulo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTitulo.TextVisible = False
        '
        'lciBtnGravar
        '
        Me.lciBtnGravar.Control = Me.btnGravar
        Me.lciBtnGravar.ControlAlignment = System.Drawing.ContentAlignment.TopRight
        Me.lciBtnGravar.Location = New System.Drawing.Point(702, 0)
        Me.lciBtnGravar.Name = "lciBtnGravar"
        Me.lciBtnGravar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnGravar.Size = New System.Drawing.Size(60, 80)
        Me.lciBtnGravar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnGravar.TextVisible = False
        '
        'lciObservacao
        '
        Me.lciObservacao.Control = Me.pcObservacao
        Me.lciObservacao.Location = New System.Drawing.Point(302, 0)
        Me.lciObservacao.MaxSize = New System.Drawing.Size(375, 80)
        Me.lciObservacao.MinSize = New System.Drawing.Size(375, 80)
        Me.lciObservacao.Name = "lciObservacao"
        Me.lciObservacao.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 20, 0)
        Me.lciObservacao.Size = New System.Drawing.Size(375, 80)
        Me.lciObservacao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciObservacao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciObservacao.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(677, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(25, 80)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'frm_observacao
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(822, 315)
        Me.Controls.Add(Me.lcBaseTitulo)
        Me.Controls.Add(Me.painelTeclado)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(20, 0)
        Me.Name = "frm_observacao"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "INFORME A OBSERVAÇÃO"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(255, Byte), Integer))
        CType(Me.painelTeclado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseTitulo.ResumeLayout(False)
        CType(Me.pcObservacao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcObservacao.ResumeLayout(False)
        CType(Me.txtObs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBaseTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnGravar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciObservacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents painelTeclado As DevExpress.XtraEditors.PanelControl
    Friend WithEvents RibbonPage2 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents lcBaseTitulo As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgBaseTitulo As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnFechar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnFechar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblTitulo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciTitulo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnGravar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnGravar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcObservacao As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtObs As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciObservacao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
End Class
