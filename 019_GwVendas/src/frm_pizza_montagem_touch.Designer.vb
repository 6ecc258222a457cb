<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pizza_montagem_touch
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
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.btnCima = New DevExpress.XtraEditors.SimpleButton()
        Me.btnBaixo = New DevExpress.XtraEditors.SimpleButton()
        Me.txtProcura = New DevExpress.XtraEditors.ButtonEdit()
        Me.pcObs = New DevExpress.XtraEditors.PanelControl()
        Me.tcProdutos = New DevExpress.XtraEditors.TileControl()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciProdutos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciObservacaoNew = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciProcuraProdutos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciBtnCima = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtProcura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcObs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciObservacaoNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciProcuraProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnCima, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomization = False
        Me.LayoutControl1.Controls.Add(Me.btnCima)
        Me.LayoutControl1.Controls.Add(Me.btnBaixo)
        Me.LayoutControl1.Controls.Add(Me.txtProcura)
        Me.LayoutControl1.Controls.Add(Me.pcObs)
        Me.LayoutControl1.Controls.Add(Me.tcProdutos)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(896, 489, 650, 400)
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1024, 768)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'btnCima
        '
        Me.btnCima.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnCima.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCima.ImageOptions.Image = My.Resources.Resources.btn_scroll_up30x30
        Me.btnCima.ImageOptions.ImageIndex = 7
        Me.btnCima.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnCima.Location = New System.Drawing.Point(964, 89)
        Me.btnCima.Name = "btnCima"
        Me.btnCima.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnCima.Size = New System.Drawing.Size(60, 50)
        Me.btnCima.TabIndex = 11
        '
        'btnBaixo
        '
        Me.btnBaixo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnBaixo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBaixo.ImageOptions.Image = My.Resources.Resources.btn_scroll_down30x30
        Me.btnBaixo.ImageOptions.ImageIndex = 7
        Me.btnBaixo.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnBaixo.Location = New System.Drawing.Point(964, 139)
        Me.btnBaixo.Name = "btnBaixo"
        Me.btnBaixo.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnBaixo.Size = New System.Drawing.Size(60, 50)
        Me.btnBaixo.TabIndex = 10
        '
        'txtProcura
        '
        Me.txtProcura.Location = New System.Drawing.Point(312, 20)
        Me.txtProcura.MaximumSize = New System.Drawing.Size(400, 40)
        Me.txtProcura.MinimumSize = New System.Drawing.Size(400, 40)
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
        EditorButtonImageOptions2.Image = My.Resources.Resources.NewkeyboardAtivadoVerde2
        Me.txtProcura.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, True, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtProcura.Properties.Padding = New System.Windows.Forms.Padding(-6)
        Me.txtProcura.Size = New System.Drawing.Size(400, 40)
        Me.txtProcura.TabIndex = 9
        '
        'pcObs
        '
        Me.pcObs.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.pcObs.Appearance.Options.UseBackColor = True
        Me.pcObs.Location = New System.Drawing.Point(0, 554)
        Me.pcObs.Name = "pcObs"
        Me.pcObs.Size = New System.Drawing.Size(1024, 214)
        Me.pcObs.TabIndex = 8
        '
        'tcProdutos
        '
        Me.tcProdutos.BackColor = System.Drawing.Color.White
        Me.tcProdutos.Location = New System.Drawing.Point(2, 71)
        Me.tcProdutos.Name = "tcProdutos"
        Me.tcProdutos.Size = New System.Drawing.Size(960, 481)
        Me.tcProdutos.TabIndex = 4
        Me.tcProdutos.Text = "TileControl1"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciProdutos, Me.lciObservacaoNew, Me.lciProcuraProdutos, Me.LayoutControlItem2, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.lciBtnCima})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1024, 768)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'lciProdutos
        '
        Me.lciProdutos.Control = Me.tcProdutos
        Me.lciProdutos.Location = New System.Drawing.Point(0, 69)
        Me.lciProdutos.MinSize = New System.Drawing.Size(203, 24)
        Me.lciProdutos.Name = "lciProdutos"
        Me.lciProdutos.Size = New System.Drawing.Size(964, 485)
        Me.lciProdutos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciProdutos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciProdutos.TextVisible = False
        '
        'lciObservacaoNew
        '
        Me.lciObservacaoNew.Control = Me.pcObs
        Me.lciObservacaoNew.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciObservacaoNew.Location = New System.Drawing.Point(0, 554)
        Me.lciObservacaoNew.MaxSize = New System.Drawing.Size(0, 214)
        Me.lciObservacaoNew.MinSize = New System.Drawing.Size(1, 214)
        Me.lciObservacaoNew.Name = "lciObservacaoNew"
        Me.lciObservacaoNew.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciObservacaoNew.Size = New System.Drawing.Size(1024, 214)
        Me.lciObservacaoNew.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciObservacaoNew.TextSize = New System.Drawing.Size(0, 0)
        Me.lciObservacaoNew.TextVisible = False
        '
        'lciProcuraProdutos
        '
        Me.lciProcuraProdutos.Control = Me.txtProcura
        Me.lciProcuraProdutos.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciProcuraProdutos.FillControlToClientArea = False
        Me.lciProcuraProdutos.Location = New System.Drawing.Point(0, 0)
        Me.lciProcuraProdutos.MaxSize = New System.Drawing.Size(0, 69)
        Me.lciProcuraProdutos.MinSize = New System.Drawing.Size(153, 69)
        Me.lciProcuraProdutos.Name = "lciProcuraProdutos"
        Me.lciProcuraProdutos.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 15, 0)
        Me.lciProcuraProdutos.Size = New System.Drawing.Size(1024, 69)
        Me.lciProcuraProdutos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciProcuraProdutos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciProcuraProdutos.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btnBaixo
        Me.LayoutControlItem2.Location = New System.Drawing.Point(964, 139)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(60, 50)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(60, 50)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(60, 50)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(964, 69)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 20)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(1, 20)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(60, 20)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(964, 189)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(60, 365)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciBtnCima
        '
        Me.lciBtnCima.Control = Me.btnCima
        Me.lciBtnCima.Location = New System.Drawing.Point(964, 89)
        Me.lciBtnCima.MaxSize = New System.Drawing.Size(60, 50)
        Me.lciBtnCima.MinSize = New System.Drawing.Size(60, 50)
        Me.lciBtnCima.Name = "lciBtnCima"
        Me.lciBtnCima.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnCima.Size = New System.Drawing.Size(60, 50)
        Me.lciBtnCima.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnCima.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnCima.TextVisible = False
        '
        'frm_pizza_montagem_touch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.ControlBox = False
        Me.Controls.Add(Me.LayoutControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_pizza_montagem_touch"
        Me.ShowInTaskbar = False
        Me.Text = "frm_pizza_montagem_touch"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtProcura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcObs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciObservacaoNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciProcuraProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnCima, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents tcProdutos As DevExpress.XtraEditors.TileControl
    Friend WithEvents lciProdutos As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcObs As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lciObservacaoNew As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtProcura As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents lciProcuraProdutos As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnCima As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnBaixo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciBtnCima As DevExpress.XtraLayout.LayoutControlItem
End Class
