<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_tef_parcelas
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_tef_parcelas))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DataLayoutControl1 = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.cboQtdParcelas = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnSalvar = New DevExpress.XtraEditors.SimpleButton()
        Me.btnFechar = New DevExpress.XtraEditors.SimpleButton()
        Me.cboTipoParcelamento = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnFechar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblCartao = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.lciTipoParcelamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayoutControl1.SuspendLayout()
        CType(Me.cboQtdParcelas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTipoParcelamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCartao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTipoParcelamento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataLayoutControl1
        '
        Me.DataLayoutControl1.Controls.Add(Me.cboQtdParcelas)
        Me.DataLayoutControl1.Controls.Add(Me.btnSalvar)
        Me.DataLayoutControl1.Controls.Add(Me.btnFechar)
        Me.DataLayoutControl1.Controls.Add(Me.cboTipoParcelamento)
        Me.DataLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.DataLayoutControl1.Name = "DataLayoutControl1"
        Me.DataLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(357, 0, 650, 400)
        Me.DataLayoutControl1.Root = Me.LayoutControlGroup1
        Me.DataLayoutControl1.Size = New System.Drawing.Size(244, 175)
        Me.DataLayoutControl1.TabIndex = 0
        Me.DataLayoutControl1.Text = "DataLayoutControl1"
        '
        'cboQtdParcelas
        '
        Me.cboQtdParcelas.Location = New System.Drawing.Point(8, 136)
        Me.cboQtdParcelas.Name = "cboQtdParcelas"
        Me.cboQtdParcelas.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboQtdParcelas.Properties.Appearance.Options.UseFont = True
        Me.cboQtdParcelas.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboQtdParcelas.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboQtdParcelas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboQtdParcelas.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboQtdParcelas.Size = New System.Drawing.Size(166, 22)
        Me.cboQtdParcelas.StyleController = Me.DataLayoutControl1
        Me.cboQtdParcelas.TabIndex = 4
        '
        'btnSalvar
        '
        Me.btnSalvar.Appearance.BackColor = System.Drawing.Color.White
        Me.btnSalvar.Appearance.Options.UseBackColor = True
        Me.btnSalvar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnSalvar.ImageOptions.Image = CType(resources.GetObject("btnSalvar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSalvar.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSalvar.Location = New System.Drawing.Point(187, 60)
        Me.btnSalvar.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.btnSalvar.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.Size = New System.Drawing.Size(52, 32)
        Me.btnSalvar.TabIndex = 5
        '
        'btnFechar
        '
        Me.btnFechar.Appearance.BackColor = System.Drawing.Color.White
        Me.btnFechar.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnFechar.Appearance.Options.UseBackColor = True
        Me.btnFechar.Appearance.Options.UseForeColor = True
        Me.btnFechar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnFechar.ImageOptions.Image = My.Resources.Resources.fecharForm40x40
        Me.btnFechar.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnFechar.Location = New System.Drawing.Point(184, 2)
        Me.btnFechar.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnFechar.ShowToolTips = False
        Me.btnFechar.Size = New System.Drawing.Size(58, 46)
        Me.btnFechar.TabIndex = 6
        '
        'cboTipoParcelamento
        '
        Me.cboTipoParcelamento.Location = New System.Drawing.Point(8, 77)
        Me.cboTipoParcelamento.Name = "cboTipoParcelamento"
        Me.cboTipoParcelamento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTipoParcelamento.Properties.Appearance.Options.UseFont = True
        Me.cboTipoParcelamento.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboTipoParcelamento.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.cboTipoParcelamento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboTipoParcelamento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboTipoParcelamento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTipoParcelamento.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboTipoParcelamento.Size = New System.Drawing.Size(166, 22)
        Me.cboTipoParcelamento.StyleController = Me.DataLayoutControl1
        Me.cboTipoParcelamento.TabIndex = 7
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.lciBtnFechar, Me.lblCartao, Me.lciTipoParcelamento})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(244, 175)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem1.Control = Me.cboQtdParcelas
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 107)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(182, 68)
        Me.LayoutControlItem1.Spacing = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.LayoutControlItem1.Text = "Quantidade de parcelas"
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(135, 16)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btnSalvar
        Me.LayoutControlItem2.Location = New System.Drawing.Point(182, 50)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.OptionsTableLayoutItem.ColumnIndex = 1
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 10, 5)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(62, 125)
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'lciBtnFechar
        '
        Me.lciBtnFechar.Control = Me.btnFechar
        Me.lciBtnFechar.CustomizationFormText = "lcifechar"
        Me.lciBtnFechar.Location = New System.Drawing.Point(182, 0)
        Me.lciBtnFechar.MaxSize = New System.Drawing.Size(0, 50)
        Me.lciBtnFechar.MinSize = New System.Drawing.Size(52, 50)
        Me.lciBtnFechar.Name = "lciBtnFechar"
        Me.lciBtnFechar.Size = New System.Drawing.Size(62, 50)
        Me.lciBtnFechar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnFechar.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciBtnFechar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnFechar.TextToControlDistance = 0
        Me.lciBtnFechar.TextVisible = False
        '
        'lblCartao
        '
        Me.lblCartao.AllowHotTrack = False
        Me.lblCartao.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCartao.AppearanceItemCaption.Options.UseFont = True
        Me.lblCartao.Location = New System.Drawing.Point(0, 0)
        Me.lblCartao.Name = "lblCartao"
        Me.lblCartao.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 20)
        Me.lblCartao.Size = New System.Drawing.Size(182, 50)
        Me.lblCartao.Text = "Crédito Parcelado"
        Me.lblCartao.TextSize = New System.Drawing.Size(124, 19)
        '
        'lciTipoParcelamento
        '
        Me.lciTipoParcelamento.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTipoParcelamento.AppearanceItemCaption.Options.UseFont = True
        Me.lciTipoParcelamento.Control = Me.cboTipoParcelamento
        Me.lciTipoParcelamento.Location = New System.Drawing.Point(0, 50)
        Me.lciTipoParcelamento.Name = "lciTipoParcelamento"
        Me.lciTipoParcelamento.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.lciTipoParcelamento.Size = New System.Drawing.Size(182, 57)
        Me.lciTipoParcelamento.Spacing = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.lciTipoParcelamento.Text = "Tipo Parcelamento"
        Me.lciTipoParcelamento.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTipoParcelamento.TextSize = New System.Drawing.Size(124, 16)
        Me.lciTipoParcelamento.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'RibbonPage2
        '
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "RibbonPage2"
        '
        'frm_tef_parcelas
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(244, 175)
        Me.ControlBox = False
        Me.Controls.Add(Me.DataLayoutControl1)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_tef_parcelas"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Crédito Parcelado"
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayoutControl1.ResumeLayout(False)
        CType(Me.cboQtdParcelas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTipoParcelamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCartao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTipoParcelamento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents DataLayoutControl1 As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents cboQtdParcelas As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnSalvar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RibbonPage2 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents btnFechar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnFechar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblCartao As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents cboTipoParcelamento As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciTipoParcelamento As DevExpress.XtraLayout.LayoutControlItem
End Class
