<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pizza_adicionais_touch
    Inherits System.Windows.Forms.Form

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
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.btnBaixo = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCima = New DevExpress.XtraEditors.SimpleButton()
        Me.txtProcura = New DevExpress.XtraEditors.ButtonEdit()
        Me.pcObservacao = New DevExpress.XtraEditors.PanelControl()
        Me.tcProdutos = New DevExpress.XtraEditors.TileControl()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciObservacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPesquisaProduto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBntBaixo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnCima = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.txtProcura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcObservacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciObservacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPesquisaProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBntBaixo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnCima, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.btnBaixo)
        Me.lcBase.Controls.Add(Me.btnCima)
        Me.lcBase.Controls.Add(Me.txtProcura)
        Me.lcBase.Controls.Add(Me.pcObservacao)
        Me.lcBase.Controls.Add(Me.tcProdutos)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 0)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1071, 489, 650, 400)
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.LayoutControlGroup1
        Me.lcBase.Size = New System.Drawing.Size(1024, 768)
        Me.lcBase.TabIndex = 0
        Me.lcBase.Text = "LayoutControl1"
        '
        'btnBaixo
        '
        Me.btnBaixo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnBaixo.ImageOptions.Image = My.Resources.Resources.btn_scroll_down30x30
        Me.btnBaixo.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnBaixo.Location = New System.Drawing.Point(964, 145)
        Me.btnBaixo.Name = "btnBaixo"
        Me.btnBaixo.Size = New System.Drawing.Size(50, 34)
        Me.btnBaixo.TabIndex = 8
        '
        'btnCima
        '
        Me.btnCima.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnCima.ImageOptions.Image = My.Resources.Resources.btn_scroll_up30x30
        Me.btnCima.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnCima.Location = New System.Drawing.Point(954, 93)
        Me.btnCima.Name = "btnCima"
        Me.btnCima.Size = New System.Drawing.Size(70, 34)
        Me.btnCima.TabIndex = 7
        '
        'txtProcura
        '
        Me.txtProcura.EditValue = ""
        Me.txtProcura.Location = New System.Drawing.Point(312, 18)
        Me.txtProcura.Margin = New System.Windows.Forms.Padding(0)
        Me.txtProcura.MaximumSize = New System.Drawing.Size(400, 40)
        Me.txtProcura.MinimumSize = New System.Drawing.Size(0, 40)
        Me.txtProcura.Name = "txtProcura"
        Me.txtProcura.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtProcura.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProcura.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.txtProcura.Properties.Appearance.Options.UseBackColor = True
        Me.txtProcura.Properties.Appearance.Options.UseFont = True
        Me.txtProcura.Properties.Appearance.Options.UseForeColor = True
        Me.txtProcura.Properties.Appearance.Options.UseTextOptions = True
        Me.txtProcura.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtProcura.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        EditorButtonImageOptions1.Image = My.Resources.Resources.lupa6
        SerializableAppearanceObject1.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject1.BackColor2 = System.Drawing.Color.Transparent
        SerializableAppearanceObject1.BorderColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject1.Options.UseBackColor = True
        SerializableAppearanceObject1.Options.UseBorderColor = True
        EditorButtonImageOptions2.Image = My.Resources.Resources.NewkeyboardAtivadoVerde2
        EditorButtonImageOptions2.Location = DevExpress.XtraEditors.ImageLocation.TopRight
        SerializableAppearanceObject5.BackColor = System.Drawing.Color.White
        SerializableAppearanceObject5.BackColor2 = System.Drawing.Color.White
        SerializableAppearanceObject5.BorderColor = System.Drawing.Color.White
        SerializableAppearanceObject5.Options.UseBackColor = True
        SerializableAppearanceObject5.Options.UseBorderColor = True
        SerializableAppearanceObject6.BackColor = System.Drawing.Color.White
        SerializableAppearanceObject6.BackColor2 = System.Drawing.Color.White
        SerializableAppearanceObject6.BorderColor = System.Drawing.Color.White
        SerializableAppearanceObject6.Options.UseBackColor = True
        SerializableAppearanceObject6.Options.UseBorderColor = True
        SerializableAppearanceObject7.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject7.BackColor2 = System.Drawing.Color.Transparent
        SerializableAppearanceObject7.BorderColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject7.Options.UseBackColor = True
        SerializableAppearanceObject7.Options.UseBorderColor = True
        Me.txtProcura.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, True, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtProcura.Properties.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtProcura.Properties.Padding = New System.Windows.Forms.Padding(-6)
        Me.txtProcura.Size = New System.Drawing.Size(400, 40)
        Me.txtProcura.TabIndex = 6
        '
        'pcObservacao
        '
        Me.pcObservacao.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.pcObservacao.Appearance.Options.UseBackColor = True
        Me.pcObservacao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcObservacao.Location = New System.Drawing.Point(0, 558)
        Me.pcObservacao.Name = "pcObservacao"
        Me.pcObservacao.Size = New System.Drawing.Size(1024, 210)
        Me.pcObservacao.TabIndex = 5
        '
        'tcProdutos
        '
        Me.tcProdutos.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.tcProdutos.Location = New System.Drawing.Point(0, 65)
        Me.tcProdutos.Name = "tcProdutos"
        Me.tcProdutos.Size = New System.Drawing.Size(964, 493)
        Me.tcProdutos.TabIndex = 4
        Me.tcProdutos.Text = "TileControl1"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.AppearanceGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.LayoutControlGroup1.AppearanceGroup.Options.UseBackColor = True
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.lciObservacao, Me.lciPesquisaProduto, Me.lciBntBaixo, Me.lciBtnCima})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1024, 768)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.tcProdutos
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 65)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(204, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(964, 493)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'lciObservacao
        '
        Me.lciObservacao.Control = Me.pcObservacao
        Me.lciObservacao.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.lciObservacao.Location = New System.Drawing.Point(0, 558)
        Me.lciObservacao.MaxSize = New System.Drawing.Size(0, 210)
        Me.lciObservacao.MinSize = New System.Drawing.Size(5, 210)
        Me.lciObservacao.Name = "lciObservacao"
        Me.lciObservacao.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciObservacao.Size = New System.Drawing.Size(1024, 210)
        Me.lciObservacao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciObservacao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciObservacao.TextVisible = False
        '
        'lciPesquisaProduto
        '
        Me.lciPesquisaProduto.AppearanceItemCaption.BackColor = System.Drawing.Color.Transparent
        Me.lciPesquisaProduto.AppearanceItemCaption.BorderColor = System.Drawing.Color.Transparent
        Me.lciPesquisaProduto.AppearanceItemCaption.Options.UseBackColor = True
        Me.lciPesquisaProduto.AppearanceItemCaption.Options.UseBorderColor = True
        Me.lciPesquisaProduto.Control = Me.txtProcura
        Me.lciPesquisaProduto.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciPesquisaProduto.FillControlToClientArea = False
        Me.lciPesquisaProduto.Location = New System.Drawing.Point(0, 0)
        Me.lciPesquisaProduto.MaxSize = New System.Drawing.Size(0, 65)
        Me.lciPesquisaProduto.MinSize = New System.Drawing.Size(1, 59)
        Me.lciPesquisaProduto.Name = "lciPesquisaProduto"
        Me.lciPesquisaProduto.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 15, 0)
        Me.lciPesquisaProduto.Size = New System.Drawing.Size(1024, 65)
        Me.lciPesquisaProduto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPesquisaProduto.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPesquisaProduto.TextVisible = False
        '
        'lciBntBaixo
        '
        Me.lciBntBaixo.Control = Me.btnBaixo
        Me.lciBntBaixo.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.lciBntBaixo.FillControlToClientArea = False
        Me.lciBntBaixo.Location = New System.Drawing.Point(964, 135)
        Me.lciBntBaixo.MaxSize = New System.Drawing.Size(40, 0)
        Me.lciBntBaixo.MinSize = New System.Drawing.Size(40, 26)
        Me.lciBntBaixo.Name = "lciBntBaixo"
        Me.lciBntBaixo.Padding = New DevExpress.XtraLayout.Utils.Padding(-10, 0, 10, 0)
        Me.lciBntBaixo.Size = New System.Drawing.Size(60, 423)
        Me.lciBntBaixo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBntBaixo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBntBaixo.TextVisible = False
        '
        'lciBtnCima
        '
        Me.lciBtnCima.Control = Me.btnCima
        Me.lciBtnCima.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciBtnCima.FillControlToClientArea = False
        Me.lciBtnCima.Location = New System.Drawing.Point(964, 65)
        Me.lciBtnCima.MaxSize = New System.Drawing.Size(60, 70)
        Me.lciBtnCima.MinSize = New System.Drawing.Size(60, 70)
        Me.lciBtnCima.Name = "lciBtnCima"
        Me.lciBtnCima.Padding = New DevExpress.XtraLayout.Utils.Padding(-10, 0, 20, 0)
        Me.lciBtnCima.Size = New System.Drawing.Size(60, 70)
        Me.lciBtnCima.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnCima.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnCima.TextVisible = False
        '
        'frm_pizza_adicionais_touch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_pizza_adicionais_touch"
        Me.ShowInTaskbar = False
        Me.Text = "frm_pizza_adicionais_touch"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.txtProcura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcObservacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciObservacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPesquisaProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBntBaixo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnCima, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents tcProdutos As DevExpress.XtraEditors.TileControl
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcObservacao As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lciObservacao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtProcura As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents lciPesquisaProduto As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnCima As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnCima As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnBaixo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBntBaixo As DevExpress.XtraLayout.LayoutControlItem
End Class
