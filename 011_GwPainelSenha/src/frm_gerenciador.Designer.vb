<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_gerenciador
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_gerenciador))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcPainel = New DevExpress.XtraLayout.LayoutControl()
        Me.lblSistema = New DevExpress.XtraEditors.LabelControl()
        Me.grdControlPronto = New DevExpress.XtraGrid.GridControl()
        Me.grdViewPronto = New DevExpress.XtraGrid.Views.Card.CardView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grdControlPreparando = New DevExpress.XtraGrid.GridControl()
        Me.grdViewPreparando = New DevExpress.XtraGrid.Views.Card.CardView()
        Me.numero_controle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.fantasia = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblFantasia = New DevExpress.XtraEditors.LabelControl()
        Me.lcgPainel = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciFantasia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciSistema = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tmrMonitora = New System.Windows.Forms.Timer(Me.components)
        CType(Me.lcPainel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcPainel.SuspendLayout()
        CType(Me.grdControlPronto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewPronto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlPreparando, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewPreparando, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgPainel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFantasia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSistema, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcPainel
        '
        Me.lcPainel.AllowCustomization = False
        Me.lcPainel.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lcPainel.Controls.Add(Me.lblSistema)
        Me.lcPainel.Controls.Add(Me.grdControlPronto)
        Me.lcPainel.Controls.Add(Me.grdControlPreparando)
        Me.lcPainel.Controls.Add(Me.LabelControl3)
        Me.lcPainel.Controls.Add(Me.LabelControl2)
        Me.lcPainel.Controls.Add(Me.lblFantasia)
        Me.lcPainel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcPainel.Location = New System.Drawing.Point(0, 0)
        Me.lcPainel.Name = "lcPainel"
        Me.lcPainel.OptionsFocus.EnableAutoTabOrder = False
        Me.lcPainel.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcPainel.Root = Me.lcgPainel
        Me.lcPainel.Size = New System.Drawing.Size(1008, 729)
        Me.lcPainel.TabIndex = 0
        Me.lcPainel.Text = "LayoutControl1"
        '
        'lblSistema
        '
        Me.lblSistema.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblSistema.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSistema.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblSistema.Appearance.Options.UseBackColor = True
        Me.lblSistema.Appearance.Options.UseFont = True
        Me.lblSistema.Appearance.Options.UseForeColor = True
        Me.lblSistema.Appearance.Options.UseTextOptions = True
        Me.lblSistema.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblSistema.Location = New System.Drawing.Point(12, 697)
        Me.lblSistema.Name = "lblSistema"
        Me.lblSistema.Size = New System.Drawing.Size(984, 20)
        Me.lblSistema.TabIndex = 9
        Me.lblSistema.Text = "SISTEMA GARÇOM WEB"
        '
        'grdControlPronto
        '
        Me.grdControlPronto.Location = New System.Drawing.Point(413, 150)
        Me.grdControlPronto.MainView = Me.grdViewPronto
        Me.grdControlPronto.Name = "grdControlPronto"
        Me.grdControlPronto.Size = New System.Drawing.Size(583, 543)
        Me.grdControlPronto.TabIndex = 8
        Me.grdControlPronto.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPronto})
        '
        'grdViewPronto
        '
        Me.grdViewPronto.Appearance.CardCaption.BackColor = System.Drawing.Color.Black
        Me.grdViewPronto.Appearance.CardCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewPronto.Appearance.CardCaption.Options.UseBackColor = True
        Me.grdViewPronto.Appearance.CardCaption.Options.UseFont = True
        Me.grdViewPronto.CardWidth = 350
        Me.grdViewPronto.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2})
        Me.grdViewPronto.FocusedCardTopFieldIndex = 0
        Me.grdViewPronto.GridControl = Me.grdControlPronto
        Me.grdViewPronto.MaximumCardColumns = 3
        Me.grdViewPronto.Name = "grdViewPronto"
        Me.grdViewPronto.OptionsView.ShowCardExpandButton = False
        Me.grdViewPronto.OptionsView.ShowEmptyFields = False
        Me.grdViewPronto.OptionsView.ShowFieldCaptions = False
        Me.grdViewPronto.OptionsView.ShowFieldHints = False
        Me.grdViewPronto.OptionsView.ShowHorzScrollBar = False
        Me.grdViewPronto.OptionsView.ShowLines = False
        Me.grdViewPronto.OptionsView.ShowQuickCustomizeButton = False
        Me.grdViewPronto.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Auto
        '
        'GridColumn1
        '
        Me.GridColumn1.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 72.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumn1.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GridColumn1.AppearanceCell.Options.UseFont = True
        Me.GridColumn1.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn1.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn1.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn1.Caption = "numero_controle"
        Me.GridColumn1.FieldName = "numero_controle"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.GridColumn2.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn2.Caption = "painel_novo"
        Me.GridColumn2.FieldName = "painel_novo"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.OptionsColumn.FixedWidth = True
        Me.GridColumn2.OptionsColumn.ShowCaption = False
        Me.GridColumn2.OptionsColumn.ShowInCustomizationForm = False
        Me.GridColumn2.OptionsColumn.ShowInExpressionEditor = False
        Me.GridColumn2.OptionsColumn.TabStop = False
        '
        'grdControlPreparando
        '
        Me.grdControlPreparando.Location = New System.Drawing.Point(12, 150)
        Me.grdControlPreparando.MainView = Me.grdViewPreparando
        Me.grdControlPreparando.Name = "grdControlPreparando"
        Me.grdControlPreparando.Size = New System.Drawing.Size(397, 543)
        Me.grdControlPreparando.TabIndex = 7
        Me.grdControlPreparando.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPreparando})
        '
        'grdViewPreparando
        '
        Me.grdViewPreparando.Appearance.Card.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.grdViewPreparando.Appearance.Card.ForeColor = System.Drawing.Color.White
        Me.grdViewPreparando.Appearance.Card.Options.UseBackColor = True
        Me.grdViewPreparando.Appearance.Card.Options.UseForeColor = True
        Me.grdViewPreparando.Appearance.CardCaption.BackColor = System.Drawing.Color.Black
        Me.grdViewPreparando.Appearance.CardCaption.BackColor2 = System.Drawing.Color.Black
        Me.grdViewPreparando.Appearance.CardCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewPreparando.Appearance.CardCaption.ForeColor = System.Drawing.Color.Black
        Me.grdViewPreparando.Appearance.CardCaption.Options.UseBackColor = True
        Me.grdViewPreparando.Appearance.CardCaption.Options.UseFont = True
        Me.grdViewPreparando.Appearance.CardCaption.Options.UseForeColor = True
        Me.grdViewPreparando.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdViewPreparando.CardWidth = 350
        Me.grdViewPreparando.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.numero_controle, Me.fantasia})
        Me.grdViewPreparando.DetailHeight = 50
        Me.grdViewPreparando.FocusedCardTopFieldIndex = 0
        Me.grdViewPreparando.GridControl = Me.grdControlPreparando
        Me.grdViewPreparando.MaximumCardColumns = 2
        Me.grdViewPreparando.Name = "grdViewPreparando"
        Me.grdViewPreparando.OptionsBehavior.FieldAutoHeight = True
        Me.grdViewPreparando.OptionsView.ShowCardExpandButton = False
        Me.grdViewPreparando.OptionsView.ShowEmptyFields = False
        Me.grdViewPreparando.OptionsView.ShowFieldCaptions = False
        Me.grdViewPreparando.OptionsView.ShowHorzScrollBar = False
        Me.grdViewPreparando.OptionsView.ShowQuickCustomizeButton = False
        Me.grdViewPreparando.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Auto
        '
        'numero_controle
        '
        Me.numero_controle.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 72.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numero_controle.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.numero_controle.AppearanceCell.Options.UseFont = True
        Me.numero_controle.AppearanceCell.Options.UseForeColor = True
        Me.numero_controle.AppearanceCell.Options.UseTextOptions = True
        Me.numero_controle.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.numero_controle.Caption = "{fantasia}"
        Me.numero_controle.CustomizationCaption = "{fantasia}"
        Me.numero_controle.FieldName = "numero_controle"
        Me.numero_controle.MaxWidth = 350
        Me.numero_controle.MinWidth = 350
        Me.numero_controle.Name = "numero_controle"
        Me.numero_controle.OptionsColumn.AllowEdit = False
        Me.numero_controle.Visible = True
        Me.numero_controle.VisibleIndex = 0
        '
        'fantasia
        '
        Me.fantasia.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fantasia.AppearanceCell.Options.UseFont = True
        Me.fantasia.Caption = "fantasia"
        Me.fantasia.FieldName = "fantasia"
        Me.fantasia.Name = "fantasia"
        Me.fantasia.OptionsColumn.AllowEdit = False
        Me.fantasia.OptionsColumn.ShowCaption = False
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl3.Location = New System.Drawing.Point(413, 76)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(583, 70)
        Me.LabelControl3.TabIndex = 6
        Me.LabelControl3.Text = "PRONTO"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.Navy
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl2.Location = New System.Drawing.Point(12, 76)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(397, 70)
        Me.LabelControl2.TabIndex = 5
        Me.LabelControl2.Text = "PREPARANDO"
        '
        'lblFantasia
        '
        Me.lblFantasia.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblFantasia.Appearance.Font = New System.Drawing.Font("Tahoma", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFantasia.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblFantasia.Appearance.Options.UseBackColor = True
        Me.lblFantasia.Appearance.Options.UseFont = True
        Me.lblFantasia.Appearance.Options.UseForeColor = True
        Me.lblFantasia.Appearance.Options.UseTextOptions = True
        Me.lblFantasia.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblFantasia.Location = New System.Drawing.Point(12, 12)
        Me.lblFantasia.Name = "lblFantasia"
        Me.lblFantasia.Size = New System.Drawing.Size(984, 60)
        Me.lblFantasia.TabIndex = 4
        Me.lblFantasia.Text = "SENHA EVTAREX"
        '
        'lcgPainel
        '
        Me.lcgPainel.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgPainel.GroupBordersVisible = False
        Me.lcgPainel.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciFantasia, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem1, Me.LayoutControlItem4, Me.lciSistema})
        Me.lcgPainel.Name = "lcgPainel"
        Me.lcgPainel.Size = New System.Drawing.Size(1008, 729)
        Me.lcgPainel.TextVisible = False
        '
        'lciFantasia
        '
        Me.lciFantasia.Control = Me.lblFantasia
        Me.lciFantasia.Location = New System.Drawing.Point(0, 0)
        Me.lciFantasia.MaxSize = New System.Drawing.Size(0, 64)
        Me.lciFantasia.MinSize = New System.Drawing.Size(70, 64)
        Me.lciFantasia.Name = "lciFantasia"
        Me.lciFantasia.Size = New System.Drawing.Size(988, 64)
        Me.lciFantasia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFantasia.TextSize = New System.Drawing.Size(0, 0)
        Me.lciFantasia.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.LabelControl2
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 64)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(0, 74)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(70, 74)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(401, 74)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.LabelControl3
        Me.LayoutControlItem3.Location = New System.Drawing.Point(401, 64)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(70, 17)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(587, 74)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdControlPreparando
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 138)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(104, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(401, 547)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.grdControlPronto
        Me.LayoutControlItem4.Location = New System.Drawing.Point(401, 138)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(104, 24)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(587, 547)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'lciSistema
        '
        Me.lciSistema.Control = Me.lblSistema
        Me.lciSistema.Location = New System.Drawing.Point(0, 685)
        Me.lciSistema.MaxSize = New System.Drawing.Size(0, 24)
        Me.lciSistema.MinSize = New System.Drawing.Size(70, 24)
        Me.lciSistema.Name = "lciSistema"
        Me.lciSistema.Size = New System.Drawing.Size(988, 24)
        Me.lciSistema.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciSistema.TextSize = New System.Drawing.Size(0, 0)
        Me.lciSistema.TextVisible = False
        '
        'tmrMonitora
        '
        Me.tmrMonitora.Interval = 3000
        '
        'frm_gerenciador
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 729)
        Me.Controls.Add(Me.lcPainel)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_gerenciador"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Painel de Senha Garçom Web"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.lcPainel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcPainel.ResumeLayout(False)
        CType(Me.grdControlPronto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewPronto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlPreparando, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewPreparando, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgPainel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFantasia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSistema, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents lcPainel As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgPainel As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lblFantasia As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciFantasia As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdControlPronto As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdControlPreparando As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewPreparando As DevExpress.XtraGrid.Views.Card.CardView
    Friend WithEvents numero_controle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblSistema As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciSistema As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tmrMonitora As System.Windows.Forms.Timer
    Friend WithEvents grdViewPronto As DevExpress.XtraGrid.Views.Card.CardView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents fantasia As DevExpress.XtraGrid.Columns.GridColumn
End Class
