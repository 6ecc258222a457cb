<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_portaria_vincular_dependente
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_portaria_vincular_dependente))
        Me.lcBaseCabecalho = New DevExpress.XtraLayout.LayoutControl()
        Me.GwBotaoMenuFechar1 = New GwFormControles.GwBotaoMenuFechar()
        Me.gwTxtTitulo = New GwFormControles.GwTituloSuperiorBranco()
        Me.lcgBaseCabecalho = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseRodape = New DevExpress.XtraLayout.LayoutControl()
        Me.btnDesvincular = New GwContoles.GwBotoesRodape()
        Me.lcgBaseRodape = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.gwTxtObservacao = New GwVendas.GwComboComLinha()
        Me.dtpAniversario = New GwVendas.GwDataComLinha()
        Me.btnGravar = New DevExpress.XtraEditors.SimpleButton()
        Me.lblComandaMaster = New DevExpress.XtraEditors.LabelControl()
        Me.grdControlDependentes = New DevExpress.XtraGrid.GridControl()
        Me.grdViewDependentes = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gwTxtCartao = New GwVendas.GwTextComLinha()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDataAniversario = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        CType(Me.lcBaseCabecalho, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseCabecalho.SuspendLayout()
        CType(Me.lcgBaseCabecalho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseRodape.SuspendLayout()
        CType(Me.lcgBaseRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.grdControlDependentes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewDependentes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDataAniversario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcBaseCabecalho
        '
        Me.lcBaseCabecalho.Controls.Add(Me.GwBotaoMenuFechar1)
        Me.lcBaseCabecalho.Controls.Add(Me.gwTxtTitulo)
        Me.lcBaseCabecalho.Dock = System.Windows.Forms.DockStyle.Top
        Me.lcBaseCabecalho.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseCabecalho.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseCabecalho.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseCabecalho.Name = "lcBaseCabecalho"
        Me.lcBaseCabecalho.Root = Me.lcgBaseCabecalho
        Me.lcBaseCabecalho.Size = New System.Drawing.Size(1024, 80)
        Me.lcBaseCabecalho.TabIndex = 0
        Me.lcBaseCabecalho.Text = "LayoutControl1"
        '
        'GwBotaoMenuFechar1
        '
        Me.GwBotaoMenuFechar1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GwBotaoMenuFechar1.Location = New System.Drawing.Point(954, 0)
        Me.GwBotaoMenuFechar1.Margin = New System.Windows.Forms.Padding(0)
        Me.GwBotaoMenuFechar1.MaximumSize = New System.Drawing.Size(70, 80)
        Me.GwBotaoMenuFechar1.MinimumSize = New System.Drawing.Size(70, 80)
        Me.GwBotaoMenuFechar1.Name = "GwBotaoMenuFechar1"
        Me.GwBotaoMenuFechar1.Size = New System.Drawing.Size(70, 80)
        Me.GwBotaoMenuFechar1.TabIndex = 5
        '
        'gwTxtTitulo
        '
        Me.gwTxtTitulo.BackColor = System.Drawing.Color.White
        Me.gwTxtTitulo.Location = New System.Drawing.Point(0, 0)
        Me.gwTxtTitulo.Name = "gwTxtTitulo"
        Me.gwTxtTitulo.Size = New System.Drawing.Size(954, 80)
        Me.gwTxtTitulo.TabIndex = 4
        Me.gwTxtTitulo.Tag = "  Vincular Depentendes"
        '
        'lcgBaseCabecalho
        '
        Me.lcgBaseCabecalho.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBaseCabecalho.GroupBordersVisible = False
        Me.lcgBaseCabecalho.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2})
        Me.lcgBaseCabecalho.Name = "lcgBaseCabecalho"
        Me.lcgBaseCabecalho.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgBaseCabecalho.Size = New System.Drawing.Size(1024, 80)
        Me.lcgBaseCabecalho.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.gwTxtTitulo
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(954, 80)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.GwBotaoMenuFechar1
        Me.LayoutControlItem2.Location = New System.Drawing.Point(954, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'lcBaseRodape
        '
        Me.lcBaseRodape.Controls.Add(Me.btnDesvincular)
        Me.lcBaseRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lcBaseRodape.Location = New System.Drawing.Point(0, 688)
        Me.lcBaseRodape.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.Name = "lcBaseRodape"
        Me.lcBaseRodape.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseRodape.Root = Me.lcgBaseRodape
        Me.lcBaseRodape.Size = New System.Drawing.Size(1024, 80)
        Me.lcBaseRodape.TabIndex = 1
        Me.lcBaseRodape.Text = "LayoutControl2"
        '
        'btnDesvincular
        '
        Me.btnDesvincular.AllowFocus = False
        Me.btnDesvincular.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnDesvincular.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnDesvincular.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnDesvincular.Appearance.Options.UseBackColor = True
        Me.btnDesvincular.Appearance.Options.UseFont = True
        Me.btnDesvincular.Appearance.Options.UseForeColor = True
        Me.btnDesvincular.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnDesvincular.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDesvincular.ImageOptions.Image = My.Resources.Resources.desvincular_branco32x32
        Me.btnDesvincular.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnDesvincular.ImageOptions.ImageToTextIndent = 7
        Me.btnDesvincular.Location = New System.Drawing.Point(451, 0)
        Me.btnDesvincular.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnDesvincular.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnDesvincular.Name = "btnDesvincular"
        Me.btnDesvincular.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnDesvincular.Size = New System.Drawing.Size(70, 80)
        Me.btnDesvincular.TabIndex = 4
        Me.btnDesvincular.Text = "Desvincular" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F8)"
        '
        'lcgBaseRodape
        '
        Me.lcgBaseRodape.AppearanceGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lcgBaseRodape.AppearanceGroup.Options.UseBackColor = True
        Me.lcgBaseRodape.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBaseRodape.GroupBordersVisible = False
        Me.lcgBaseRodape.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.EmptySpaceItem3, Me.LayoutControlItem8})
        Me.lcgBaseRodape.Name = "lcgBaseRodape"
        Me.lcgBaseRodape.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgBaseRodape.Size = New System.Drawing.Size(1024, 80)
        Me.lcgBaseRodape.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(451, 80)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(521, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(503, 80)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.btnDesvincular
        Me.LayoutControlItem8.Location = New System.Drawing.Point(451, 0)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem8.Size = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'lcBase
        '
        Me.lcBase.Controls.Add(Me.gwTxtObservacao)
        Me.lcBase.Controls.Add(Me.dtpAniversario)
        Me.lcBase.Controls.Add(Me.btnGravar)
        Me.lcBase.Controls.Add(Me.lblComandaMaster)
        Me.lcBase.Controls.Add(Me.grdControlDependentes)
        Me.lcBase.Controls.Add(Me.gwTxtCartao)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 80)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcgBase
        Me.lcBase.Size = New System.Drawing.Size(1024, 608)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl3"
        '
        'gwTxtObservacao
        '
        Me.gwTxtObservacao.Location = New System.Drawing.Point(320, 28)
        Me.gwTxtObservacao.Margin = New System.Windows.Forms.Padding(0)
        Me.gwTxtObservacao.MaximumSize = New System.Drawing.Size(0, 50)
        Me.gwTxtObservacao.MinimumSize = New System.Drawing.Size(50, 50)
        Me.gwTxtObservacao.Name = "gwTxtObservacao"
        Me.gwTxtObservacao.Size = New System.Drawing.Size(444, 50)
        Me.gwTxtObservacao.TabIndex = 5
        '
        'dtpAniversario
        '
        Me.dtpAniversario.BackColor = System.Drawing.Color.White
        Me.dtpAniversario.Location = New System.Drawing.Point(768, 28)
        Me.dtpAniversario.Margin = New System.Windows.Forms.Padding(0)
        Me.dtpAniversario.MaximumSize = New System.Drawing.Size(0, 50)
        Me.dtpAniversario.MinimumSize = New System.Drawing.Size(0, 50)
        Me.dtpAniversario.Name = "dtpAniversario"
        Me.dtpAniversario.Size = New System.Drawing.Size(180, 50)
        Me.dtpAniversario.TabIndex = 6
        '
        'btnGravar
        '
        Me.btnGravar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnGravar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGravar.ImageOptions.Image = CType(resources.GetObject("btnGravar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnGravar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnGravar.Location = New System.Drawing.Point(952, 31)
        Me.btnGravar.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.btnGravar.Name = "btnGravar"
        Me.btnGravar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnGravar.Size = New System.Drawing.Size(60, 50)
        Me.btnGravar.TabIndex = 8
        '
        'lblComandaMaster
        '
        Me.lblComandaMaster.Appearance.Font = New System.Drawing.Font("Roboto", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComandaMaster.Appearance.Options.UseFont = True
        Me.lblComandaMaster.Appearance.Options.UseTextOptions = True
        Me.lblComandaMaster.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblComandaMaster.Location = New System.Drawing.Point(12, 31)
        Me.lblComandaMaster.Name = "lblComandaMaster"
        Me.lblComandaMaster.Size = New System.Drawing.Size(150, 50)
        Me.lblComandaMaster.TabIndex = 7
        '
        'grdControlDependentes
        '
        Me.grdControlDependentes.Location = New System.Drawing.Point(12, 85)
        Me.grdControlDependentes.MainView = Me.grdViewDependentes
        Me.grdControlDependentes.Name = "grdControlDependentes"
        Me.grdControlDependentes.Size = New System.Drawing.Size(1000, 511)
        Me.grdControlDependentes.TabIndex = 6
        Me.grdControlDependentes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewDependentes})
        '
        'grdViewDependentes
        '
        Me.grdViewDependentes.GridControl = Me.grdControlDependentes
        Me.grdViewDependentes.Name = "grdViewDependentes"
        '
        'gwTxtCartao
        '
        Me.gwTxtCartao.BackColor = System.Drawing.Color.White
        Me.gwTxtCartao.Location = New System.Drawing.Point(166, 31)
        Me.gwTxtCartao.Margin = New System.Windows.Forms.Padding(0)
        Me.gwTxtCartao.MaximumSize = New System.Drawing.Size(0, 50)
        Me.gwTxtCartao.MinimumSize = New System.Drawing.Size(50, 50)
        Me.gwTxtCartao.Name = "gwTxtCartao"
        Me.gwTxtCartao.Size = New System.Drawing.Size(150, 50)
        Me.gwTxtCartao.TabIndex = 4
        '
        'lcgBase
        '
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.lciDataAniversario, Me.LayoutControlItem9})
        Me.lcgBase.Name = "lcgBase"
        Me.lcgBase.Size = New System.Drawing.Size(1024, 608)
        Me.lcgBase.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem3.Control = Me.gwTxtCartao
        Me.LayoutControlItem3.Location = New System.Drawing.Point(154, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(154, 73)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(154, 73)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(154, 73)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "Nº Cartão Dependente"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(128, 16)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.grdControlDependentes
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 73)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(1004, 515)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem6.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem6.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem6.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControlItem6.Control = Me.lblComandaMaster
        Me.LayoutControlItem6.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(154, 0)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(154, 45)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(154, 73)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "Cartão Principal"
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(128, 16)
        Me.LayoutControlItem6.TrimClientAreaToControl = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.btnGravar
        Me.LayoutControlItem7.ControlAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.LayoutControlItem7.Location = New System.Drawing.Point(940, 0)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(64, 54)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(64, 54)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(64, 73)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        Me.LayoutControlItem7.TrimClientAreaToControl = False
        '
        'lciDataAniversario
        '
        Me.lciDataAniversario.Control = Me.dtpAniversario
        Me.lciDataAniversario.Location = New System.Drawing.Point(756, 0)
        Me.lciDataAniversario.MaxSize = New System.Drawing.Size(184, 0)
        Me.lciDataAniversario.MinSize = New System.Drawing.Size(184, 70)
        Me.lciDataAniversario.Name = "lciDataAniversario"
        Me.lciDataAniversario.Size = New System.Drawing.Size(184, 73)
        Me.lciDataAniversario.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDataAniversario.Text = "Data de Aniversário"
        Me.lciDataAniversario.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDataAniversario.TextSize = New System.Drawing.Size(128, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.gwTxtObservacao
        Me.LayoutControlItem9.Location = New System.Drawing.Point(308, 0)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(132, 70)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(448, 73)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.Text = "Nome do Dependente"
        Me.LayoutControlItem9.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(128, 13)
        '
        'frm_portaria_vincular_dependente
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.lcBaseRodape)
        Me.Controls.Add(Me.lcBaseCabecalho)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_portaria_vincular_dependente"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vincular Dependente"
        CType(Me.lcBaseCabecalho, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseCabecalho.ResumeLayout(False)
        CType(Me.lcgBaseCabecalho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseRodape.ResumeLayout(False)
        CType(Me.lcgBaseRodape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.grdControlDependentes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewDependentes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDataAniversario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lcBaseCabecalho As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgBaseCabecalho As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcBaseRodape As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgBaseRodape As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents gwTxtTitulo As GwFormControles.GwTituloSuperiorBranco
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GwBotaoMenuFechar1 As GwFormControles.GwBotaoMenuFechar
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents gwTxtCartao As GwVendas.GwTextComLinha
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdControlDependentes As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewDependentes As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblComandaMaster As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnGravar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnDesvincular As GwContoles.GwBotoesRodape
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dtpAniversario As GwDataComLinha
    Friend WithEvents lciDataAniversario As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents gwTxtObservacao As GwComboComLinha
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
End Class
