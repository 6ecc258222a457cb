<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_empresa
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_empresa))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lciBase = New DevExpress.XtraLayout.LayoutControl()
        Me.txtMotivo = New DevExpress.XtraEditors.TextEdit()
        Me.btnStatus = New DevExpress.XtraEditors.SimpleButton()
        Me.lblStatus = New DevExpress.XtraEditors.LabelControl()
        Me.lblRazaoSocial = New DevExpress.XtraEditors.LabelControl()
        Me.lblFantasia = New DevExpress.XtraEditors.LabelControl()
        Me.lcgGrupo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciMotivo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.cboApps = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.btnVoltar = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lciBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lciBase.SuspendLayout()
        CType(Me.txtMotivo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciMotivo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboApps.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lciBase
        '
        Me.lciBase.AllowCustomization = False
        Me.lciBase.Controls.Add(Me.btnVoltar)
        Me.lciBase.Controls.Add(Me.cboApps)
        Me.lciBase.Controls.Add(Me.txtMotivo)
        Me.lciBase.Controls.Add(Me.btnStatus)
        Me.lciBase.Controls.Add(Me.lblStatus)
        Me.lciBase.Controls.Add(Me.lblRazaoSocial)
        Me.lciBase.Controls.Add(Me.lblFantasia)
        Me.lciBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lciBase.Location = New System.Drawing.Point(0, 0)
        Me.lciBase.Name = "lciBase"
        Me.lciBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(522, 0, 650, 400))
        Me.lciBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lciBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lciBase.Root = Me.lcgGrupo
        Me.lciBase.Size = New System.Drawing.Size(475, 300)
        Me.lciBase.TabIndex = 0
        Me.lciBase.Text = "LayoutControl1"
        '
        'txtMotivo
        '
        Me.txtMotivo.Location = New System.Drawing.Point(12, 145)
        Me.txtMotivo.Name = "txtMotivo"
        Me.txtMotivo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMotivo.Properties.Appearance.Options.UseFont = True
        Me.txtMotivo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMotivo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtMotivo.Properties.MaxLength = 99
        Me.txtMotivo.Size = New System.Drawing.Size(451, 22)
        Me.txtMotivo.TabIndex = 8
        '
        'btnStatus
        '
        Me.btnStatus.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStatus.Appearance.Options.UseFont = True
        Me.btnStatus.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnStatus.ImageOptions.Image = CType(resources.GetObject("btnStatus.ImageOptions.Image"), System.Drawing.Image)
        Me.btnStatus.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftBottom
        Me.btnStatus.Location = New System.Drawing.Point(12, 209)
        Me.btnStatus.Name = "btnStatus"
        Me.btnStatus.Size = New System.Drawing.Size(218, 79)
        Me.btnStatus.TabIndex = 7
        Me.btnStatus.Text = "Fechar Loja"
        '
        'lblStatus
        '
        Me.lblStatus.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.Appearance.Options.UseFont = True
        Me.lblStatus.Location = New System.Drawing.Point(12, 106)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(451, 19)
        Me.lblStatus.TabIndex = 6
        '
        'lblRazaoSocial
        '
        Me.lblRazaoSocial.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRazaoSocial.Appearance.Options.UseFont = True
        Me.lblRazaoSocial.Location = New System.Drawing.Point(12, 67)
        Me.lblRazaoSocial.Name = "lblRazaoSocial"
        Me.lblRazaoSocial.Size = New System.Drawing.Size(451, 19)
        Me.lblRazaoSocial.TabIndex = 5
        '
        'lblFantasia
        '
        Me.lblFantasia.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFantasia.Appearance.Options.UseFont = True
        Me.lblFantasia.Location = New System.Drawing.Point(12, 28)
        Me.lblFantasia.Name = "lblFantasia"
        Me.lblFantasia.Size = New System.Drawing.Size(451, 19)
        Me.lblFantasia.TabIndex = 4
        '
        'lcgGrupo
        '
        Me.lcgGrupo.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgGrupo.GroupBordersVisible = False
        Me.lcgGrupo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.lciMotivo, Me.LayoutControlItem5, Me.LayoutControlItem6})
        Me.lcgGrupo.Name = "Root"
        Me.lcgGrupo.Size = New System.Drawing.Size(475, 300)
        Me.lcgGrupo.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.lblFantasia
        Me.LayoutControlItem1.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(455, 39)
        Me.LayoutControlItem1.Text = "Fantasia"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(94, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.lblRazaoSocial
        Me.LayoutControlItem2.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 39)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(455, 39)
        Me.LayoutControlItem2.Text = "Razão Social"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(94, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.lblStatus
        Me.LayoutControlItem3.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 78)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(455, 39)
        Me.LayoutControlItem3.Text = "Status"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(94, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.btnStatus
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 197)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(79, 44)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(222, 83)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'lciMotivo
        '
        Me.lciMotivo.Control = Me.txtMotivo
        Me.lciMotivo.Location = New System.Drawing.Point(0, 117)
        Me.lciMotivo.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciMotivo.MinSize = New System.Drawing.Size(153, 40)
        Me.lciMotivo.Name = "lciMotivo"
        Me.lciMotivo.Size = New System.Drawing.Size(455, 40)
        Me.lciMotivo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciMotivo.Text = "Motivo Fechamento"
        Me.lciMotivo.TextLocation = DevExpress.Utils.Locations.Right
        Me.lciMotivo.TextSize = New System.Drawing.Size(94, 13)
        '
        'cboApps
        '
        Me.cboApps.Location = New System.Drawing.Point(12, 185)
        Me.cboApps.Name = "cboApps"
        Me.cboApps.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboApps.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboApps.Size = New System.Drawing.Size(451, 20)
        Me.cboApps.TabIndex = 9
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.cboApps
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 157)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(153, 40)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(455, 40)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "App"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(94, 13)
        '
        'btnVoltar
        '
        Me.btnVoltar.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVoltar.Appearance.Options.UseFont = True
        Me.btnVoltar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.btnVoltar.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.btnVoltar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftBottom
        Me.btnVoltar.Location = New System.Drawing.Point(234, 209)
        Me.btnVoltar.Name = "btnVoltar"
        Me.btnVoltar.Size = New System.Drawing.Size(229, 79)
        Me.btnVoltar.TabIndex = 10
        Me.btnVoltar.Text = "Voltar"
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btnVoltar
        Me.LayoutControlItem6.Location = New System.Drawing.Point(222, 197)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(79, 26)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(233, 83)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'frm_empresa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(475, 300)
        Me.ControlBox = False
        Me.Controls.Add(Me.lciBase)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_empresa"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fechar/Abrir Loja"
        CType(Me.lciBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lciBase.ResumeLayout(False)
        CType(Me.txtMotivo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciMotivo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboApps.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents lciBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgGrupo As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnStatus As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRazaoSocial As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFantasia As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtMotivo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciMotivo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnVoltar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cboApps As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
End Class
