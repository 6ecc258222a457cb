<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_alterar_taxa_delivery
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
        Me.components = New System.ComponentModel.Container()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_alterar_taxa_delivery))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.GridControlTaxa = New DevExpress.XtraGrid.GridControl()
        Me.GridViewTaxa = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btnGripColumn = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnEditarGeral = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFechar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGravarGeral = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.ribbonEditar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.ribbonGravar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        Me.txtValor = New DevExpress.XtraEditors.TextEdit()
        Me.labelTxtEdita = New DevExpress.XtraEditors.LabelControl()
        Me.checkSomar = New DevExpress.XtraEditors.CheckEdit()
        Me.checkSubtrair = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.GridControlTaxa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewTaxa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnGripColumn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtValor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.checkSomar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.checkSubtrair.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControlTaxa
        '
        Me.GridControlTaxa.Location = New System.Drawing.Point(0, 139)
        Me.GridControlTaxa.MainView = Me.GridViewTaxa
        Me.GridControlTaxa.Name = "GridControlTaxa"
        Me.GridControlTaxa.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.btnGripColumn})
        Me.GridControlTaxa.Size = New System.Drawing.Size(530, 565)
        Me.GridControlTaxa.TabIndex = 1
        Me.GridControlTaxa.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewTaxa})
        '
        'GridViewTaxa
        '
        Me.GridViewTaxa.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridViewTaxa.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridViewTaxa.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.GridViewTaxa.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.GridViewTaxa.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.GridViewTaxa.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridViewTaxa.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridViewTaxa.CustomizationFormBounds = New System.Drawing.Rectangle(473, 601, 266, 243)
        Me.GridViewTaxa.DetailHeight = 50
        Me.GridViewTaxa.GridControl = Me.GridControlTaxa
        Me.GridViewTaxa.Name = "GridViewTaxa"
        Me.GridViewTaxa.OptionsCustomization.AllowFilter = False
        '
        'btnGripColumn
        '
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        SerializableAppearanceObject1.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject1.BackColor2 = System.Drawing.Color.Transparent
        SerializableAppearanceObject1.BorderColor = System.Drawing.Color.Gray
        SerializableAppearanceObject1.ForeColor = System.Drawing.Color.Black
        SerializableAppearanceObject1.Options.UseBackColor = True
        SerializableAppearanceObject1.Options.UseBorderColor = True
        SerializableAppearanceObject1.Options.UseForeColor = True
        Me.btnGripColumn.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "EDITAR", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.btnGripColumn.Name = "btnGripColumn"
        Me.btnGripColumn.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AllowKeyTips = False
        Me.RibbonControl1.AllowMdiChildButtons = False
        Me.RibbonControl1.AllowMinimizeRibbon = False
        Me.RibbonControl1.AllowTrimPageText = False
        '
        '
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnEditarGeral, Me.btnFechar, Me.btnGravarGeral})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 4
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowDisplayOptionsMenuButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersInFormCaption = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.ShowQatLocationSelector = False
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(529, 94)
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnEditarGeral
        '
        Me.btnEditarGeral.Caption = "Editar Geral"
        Me.btnEditarGeral.Id = 1
        Me.btnEditarGeral.ImageOptions.Image = CType(resources.GetObject("btnEditarGeral.ImageOptions.Image"), System.Drawing.Image)
        Me.btnEditarGeral.ImageOptions.LargeImage = CType(resources.GetObject("btnEditarGeral.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnEditarGeral.Name = "btnEditarGeral"
        '
        'btnFechar
        '
        Me.btnFechar.Caption = "Fechar"
        Me.btnFechar.Id = 2
        Me.btnFechar.ImageOptions.Image = CType(resources.GetObject("btnFechar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFechar.ImageOptions.LargeImage = CType(resources.GetObject("btnFechar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnFechar.Name = "btnFechar"
        '
        'btnGravarGeral
        '
        Me.btnGravarGeral.Caption = "Gravar Geral"
        Me.btnGravarGeral.Id = 3
        Me.btnGravarGeral.ImageOptions.Image = CType(resources.GetObject("btnGravarGeral.ImageOptions.Image"), System.Drawing.Image)
        Me.btnGravarGeral.ImageOptions.LargeImage = CType(resources.GetObject("btnGravarGeral.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnGravarGeral.Name = "btnGravarGeral"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.ribbonEditar, Me.ribbonGravar, Me.RibbonPageGroup2})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'ribbonEditar
        '
        Me.ribbonEditar.AllowTextClipping = False
        Me.ribbonEditar.ItemLinks.Add(Me.btnEditarGeral)
        Me.ribbonEditar.Name = "ribbonEditar"
        Me.ribbonEditar.ShowCaptionButton = False
        '
        'ribbonGravar
        '
        Me.ribbonGravar.AllowTextClipping = False
        Me.ribbonGravar.ItemLinks.Add(Me.btnGravarGeral, True)
        Me.ribbonGravar.Name = "ribbonGravar"
        Me.ribbonGravar.ShowCaptionButton = False
        Me.ribbonGravar.Visible = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnFechar)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'txtValor
        '
        Me.txtValor.Enabled = False
        Me.txtValor.Location = New System.Drawing.Point(239, 100)
        Me.txtValor.MenuManager = Me.RibbonControl1
        Me.txtValor.Name = "txtValor"
        Me.txtValor.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtValor.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.25!)
        Me.txtValor.Properties.Appearance.Options.UseFont = True
        Me.txtValor.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtValor.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtValor.Properties.UseReadOnlyAppearance = False
        Me.txtValor.Properties.ValidateOnEnterKey = True
        Me.txtValor.Size = New System.Drawing.Size(100, 26)
        Me.txtValor.TabIndex = 3
        '
        'labelTxtEdita
        '
        Me.labelTxtEdita.Appearance.Font = New System.Drawing.Font("Tahoma", 12.25!)
        Me.labelTxtEdita.Appearance.Options.UseFont = True
        Me.labelTxtEdita.Enabled = False
        Me.labelTxtEdita.Location = New System.Drawing.Point(12, 103)
        Me.labelTxtEdita.Name = "labelTxtEdita"
        Me.labelTxtEdita.Size = New System.Drawing.Size(211, 19)
        Me.labelTxtEdita.TabIndex = 4
        Me.labelTxtEdita.Text = "Valor para todos selecionados"
        '
        'checkSomar
        '
        Me.checkSomar.Enabled = False
        Me.checkSomar.Location = New System.Drawing.Point(368, 99)
        Me.checkSomar.MenuManager = Me.RibbonControl1
        Me.checkSomar.Name = "checkSomar"
        Me.checkSomar.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.25!)
        Me.checkSomar.Properties.Appearance.Options.UseFont = True
        Me.checkSomar.Properties.Caption = "Somar"
        Me.checkSomar.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.checkSomar.Size = New System.Drawing.Size(75, 23)
        Me.checkSomar.TabIndex = 9
        '
        'checkSubtrair
        '
        Me.checkSubtrair.Enabled = False
        Me.checkSubtrair.Location = New System.Drawing.Point(449, 99)
        Me.checkSubtrair.MenuManager = Me.RibbonControl1
        Me.checkSubtrair.Name = "checkSubtrair"
        Me.checkSubtrair.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.25!)
        Me.checkSubtrair.Properties.Appearance.Options.UseFont = True
        Me.checkSubtrair.Properties.Caption = "Subtrair"
        Me.checkSubtrair.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.checkSubtrair.Size = New System.Drawing.Size(75, 23)
        Me.checkSubtrair.TabIndex = 10
        '
        'frm_alterar_taxa_delivery
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(529, 705)
        Me.ControlBox = False
        Me.Controls.Add(Me.checkSubtrair)
        Me.Controls.Add(Me.checkSomar)
        Me.Controls.Add(Me.labelTxtEdita)
        Me.Controls.Add(Me.txtValor)
        Me.Controls.Add(Me.GridControlTaxa)
        Me.Controls.Add(Me.RibbonControl1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_alterar_taxa_delivery"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Alterar Taxa Delivery"
        CType(Me.GridControlTaxa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewTaxa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnGripColumn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtValor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.checkSomar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.checkSubtrair.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents GridControlTaxa As DevExpress.XtraGrid.GridControl
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents ribbonEditar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnEditarGeral As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFechar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents GridViewTaxa As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
    Friend WithEvents btnGripColumn As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents txtValor As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labelTxtEdita As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnGravarGeral As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ribbonGravar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents checkSomar As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents checkSubtrair As DevExpress.XtraEditors.CheckEdit
End Class
