<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_desbloquear_lancamento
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
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.pcTeclado = New DevExpress.XtraEditors.PanelControl()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTeclado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseCabecalho = New DevExpress.XtraLayout.LayoutControl()
        Me.lcGrpBaseCabecalho = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lcBaseRodape = New DevExpress.XtraLayout.LayoutControl()
        Me.btnConfirma = New GwContoles.GwBotoesRodape()
        Me.lcGrpBaseRodape = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.espacoEsquerdo = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.gwTxtMesa = New GwTextComLinha()
        Me.lciMesa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.btnFechar = New GwBotaoMenuFechar()
        Me.gwLblTitulo = New GwTituloSuperiorBranco()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnFechar = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.pcTeclado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTeclado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseCabecalho, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseCabecalho.SuspendLayout()
        CType(Me.lcGrpBaseCabecalho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseRodape.SuspendLayout()
        CType(Me.lcGrpBaseRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.espacoEsquerdo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciMesa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.gwTxtMesa)
        Me.lcBase.Controls.Add(Me.pcTeclado)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 80)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(520, 259, 650, 400)
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcgBase
        Me.lcBase.Size = New System.Drawing.Size(271, 336)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'pcTeclado
        '
        Me.pcTeclado.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcTeclado.Location = New System.Drawing.Point(16, 88)
        Me.pcTeclado.Name = "pcTeclado"
        Me.pcTeclado.Size = New System.Drawing.Size(238, 224)
        Me.pcTeclado.TabIndex = 5
        '
        'lcgBase
        '
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTeclado, Me.lciMesa})
        Me.lcgBase.Name = "Root"
        Me.lcgBase.Size = New System.Drawing.Size(271, 336)
        Me.lcgBase.TextVisible = False
        '
        'lciTeclado
        '
        Me.lciTeclado.Control = Me.pcTeclado
        Me.lciTeclado.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.lciTeclado.Location = New System.Drawing.Point(0, 68)
        Me.lciTeclado.MaxSize = New System.Drawing.Size(238, 234)
        Me.lciTeclado.MinSize = New System.Drawing.Size(238, 234)
        Me.lciTeclado.Name = "lciTeclado"
        Me.lciTeclado.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 10, 0)
        Me.lciTeclado.Size = New System.Drawing.Size(251, 248)
        Me.lciTeclado.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTeclado.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTeclado.TextVisible = False
        '
        'lcBaseCabecalho
        '
        Me.lcBaseCabecalho.Controls.Add(Me.btnFechar)
        Me.lcBaseCabecalho.Controls.Add(Me.gwLblTitulo)
        Me.lcBaseCabecalho.Dock = System.Windows.Forms.DockStyle.Top
        Me.lcBaseCabecalho.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseCabecalho.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseCabecalho.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseCabecalho.Name = "lcBaseCabecalho"
        Me.lcBaseCabecalho.Root = Me.lcGrpBaseCabecalho
        Me.lcBaseCabecalho.Size = New System.Drawing.Size(271, 80)
        Me.lcBaseCabecalho.TabIndex = 3
        Me.lcBaseCabecalho.Text = "LayoutControl1"
        '
        'lcGrpBaseCabecalho
        '
        Me.lcGrpBaseCabecalho.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBaseCabecalho.GroupBordersVisible = False
        Me.lcGrpBaseCabecalho.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.lciBtnFechar})
        Me.lcGrpBaseCabecalho.Name = "lcGrpBaseCabecalho"
        Me.lcGrpBaseCabecalho.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcGrpBaseCabecalho.Size = New System.Drawing.Size(271, 80)
        Me.lcGrpBaseCabecalho.TextVisible = False
        '
        'lcBaseRodape
        '
        Me.lcBaseRodape.AllowCustomization = False
        Me.lcBaseRodape.Controls.Add(Me.btnConfirma)
        Me.lcBaseRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lcBaseRodape.Location = New System.Drawing.Point(0, 416)
        Me.lcBaseRodape.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.Name = "lcBaseRodape"
        Me.lcBaseRodape.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseRodape.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseRodape.Root = Me.lcGrpBaseRodape
        Me.lcBaseRodape.Size = New System.Drawing.Size(271, 80)
        Me.lcBaseRodape.TabIndex = 4
        Me.lcBaseRodape.Text = "LayoutControl2"
        '
        'btnConfirma
        '
        Me.btnConfirma.AllowFocus = False
        Me.btnConfirma.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnConfirma.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnConfirma.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnConfirma.Appearance.Options.UseBackColor = True
        Me.btnConfirma.Appearance.Options.UseFont = True
        Me.btnConfirma.Appearance.Options.UseForeColor = True
        Me.btnConfirma.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnConfirma.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConfirma.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.finalizaPadrao32x32
        Me.btnConfirma.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnConfirma.ImageOptions.ImageToTextIndent = 7
        Me.btnConfirma.Location = New System.Drawing.Point(97, 0)
        Me.btnConfirma.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnConfirma.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnConfirma.Name = "btnConfirma"
        Me.btnConfirma.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnConfirma.Size = New System.Drawing.Size(70, 80)
        Me.btnConfirma.TabIndex = 4
        Me.btnConfirma.Text = "Confirma" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        '
        'lcGrpBaseRodape
        '
        Me.lcGrpBaseRodape.AppearanceGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lcGrpBaseRodape.AppearanceGroup.Options.UseBackColor = True
        Me.lcGrpBaseRodape.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBaseRodape.GroupBordersVisible = False
        Me.lcGrpBaseRodape.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.espacoEsquerdo, Me.EmptySpaceItem1})
        Me.lcGrpBaseRodape.Name = "lcGrpBaseRodape"
        Me.lcGrpBaseRodape.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcGrpBaseRodape.Size = New System.Drawing.Size(271, 80)
        Me.lcGrpBaseRodape.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnConfirma
        Me.LayoutControlItem3.Location = New System.Drawing.Point(97, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(70, 0)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Tag = "btn"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'espacoEsquerdo
        '
        Me.espacoEsquerdo.AllowHotTrack = False
        Me.espacoEsquerdo.Location = New System.Drawing.Point(0, 0)
        Me.espacoEsquerdo.MinSize = New System.Drawing.Size(1, 24)
        Me.espacoEsquerdo.Name = "espacoEsquerdo"
        Me.espacoEsquerdo.Size = New System.Drawing.Size(97, 80)
        Me.espacoEsquerdo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.espacoEsquerdo.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(167, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(1, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(104, 80)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'gwTxtMesa
        '
        Me.gwTxtMesa.BackColor = System.Drawing.Color.White
        Me.gwTxtMesa.Location = New System.Drawing.Point(35, 28)
        Me.gwTxtMesa.Margin = New System.Windows.Forms.Padding(0)
        Me.gwTxtMesa.MaximumSize = New System.Drawing.Size(0, 50)
        Me.gwTxtMesa.MinimumSize = New System.Drawing.Size(0, 50)
        Me.gwTxtMesa.Name = "gwTxtMesa"
        Me.gwTxtMesa.Size = New System.Drawing.Size(201, 50)
        Me.gwTxtMesa.TabIndex = 6
        '
        'lciMesa
        '
        Me.lciMesa.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciMesa.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciMesa.AppearanceItemCaption.Options.UseFont = True
        Me.lciMesa.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciMesa.Control = Me.gwTxtMesa
        Me.lciMesa.Location = New System.Drawing.Point(0, 0)
        Me.lciMesa.Name = "lciMesa"
        Me.lciMesa.Padding = New DevExpress.XtraLayout.Utils.Padding(25, 25, 0, 0)
        Me.lciMesa.Size = New System.Drawing.Size(251, 68)
        Me.lciMesa.Text = "Mesa\Cartão"
        Me.lciMesa.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciMesa.TextSize = New System.Drawing.Size(74, 15)
        '
        'btnFechar
        '
        Me.btnFechar.Location = New System.Drawing.Point(201, 0)
        Me.btnFechar.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFechar.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnFechar.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.Size = New System.Drawing.Size(70, 80)
        Me.btnFechar.TabIndex = 5
        '
        'gwLblTitulo
        '
        Me.gwLblTitulo.BackColor = System.Drawing.Color.White
        Me.gwLblTitulo.Location = New System.Drawing.Point(0, 0)
        Me.gwLblTitulo.Name = "gwLblTitulo"
        Me.gwLblTitulo.Size = New System.Drawing.Size(201, 80)
        Me.gwLblTitulo.TabIndex = 4
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.gwLblTitulo
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(201, 80)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'lciBtnFechar
        '
        Me.lciBtnFechar.Control = Me.btnFechar
        Me.lciBtnFechar.Location = New System.Drawing.Point(201, 0)
        Me.lciBtnFechar.Name = "lciBtnFechar"
        Me.lciBtnFechar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnFechar.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnFechar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnFechar.TextVisible = False
        '
        'frm_desbloquear_lancamento
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(271, 496)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.lcBaseCabecalho)
        Me.Controls.Add(Me.lcBaseRodape)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_desbloquear_lancamento"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Desbloquear Lançamento"
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.pcTeclado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTeclado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseCabecalho, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseCabecalho.ResumeLayout(False)
        CType(Me.lcGrpBaseCabecalho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseRodape.ResumeLayout(False)
        CType(Me.lcGrpBaseRodape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.espacoEsquerdo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciMesa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents pcTeclado As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lciTeclado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcBaseCabecalho As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcGrpBaseCabecalho As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcBaseRodape As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcGrpBaseRodape As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnFechar As GwBotaoMenuFechar
    Friend WithEvents gwLblTitulo As GwTituloSuperiorBranco
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciBtnFechar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnConfirma As GwContoles.GwBotoesRodape
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents espacoEsquerdo As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents gwTxtMesa As GwTextComLinha
    Friend WithEvents lciMesa As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents HelpProvider1 As HelpProvider
End Class
