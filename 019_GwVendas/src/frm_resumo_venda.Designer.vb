<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_resumo_venda
    Inherits frm_efeito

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
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.tgAgrupar = New DevExpress.XtraEditors.ToggleSwitch()
        Me.grdControlDetalhes = New DevExpress.XtraGrid.GridControl()
        Me.grdViewDetalhes = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lcGrpBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTgAgrupar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseRodape = New DevExpress.XtraLayout.LayoutControl()
        Me.btnCalculadora = New GwContoles.GwBotoesRodape()
        Me.GwBotoesRodape1 = New GwContoles.GwBotoesRodape()
        Me.btnFecharConta = New GwContoles.GwBotoesRodape()
        Me.btnImprimirResumo = New GwContoles.GwBotoesRodape()
        Me.lcGrpRodape = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciBtnImprimirResumo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.espacoEsquerdo = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciBtnFecharConta = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnReceber = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnCalculadora = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseCabecalho = New DevExpress.XtraLayout.LayoutControl()
        Me.btnFechar = New GwFormControles.GwBotaoMenuFechar()
        Me.gwTitulo = New GwFormControles.GwTituloSuperiorBranco()
        Me.lcGrpCabecalho = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciGwTitulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnFechar = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.tgAgrupar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlDetalhes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewDetalhes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTgAgrupar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseRodape.SuspendLayout()
        CType(Me.lcGrpRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnImprimirResumo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.espacoEsquerdo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFecharConta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnReceber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnCalculadora, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseCabecalho, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseCabecalho.SuspendLayout()
        CType(Me.lcGrpCabecalho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGwTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.tgAgrupar)
        Me.lcBase.Controls.Add(Me.grdControlDetalhes)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 80)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcGrpBase
        Me.lcBase.Size = New System.Drawing.Size(1000, 440)
        Me.lcBase.TabIndex = 0
        Me.lcBase.Text = "LayoutControl1"
        '
        'tgAgrupar
        '
        Me.tgAgrupar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tgAgrupar.Location = New System.Drawing.Point(848, 12)
        Me.tgAgrupar.MaximumSize = New System.Drawing.Size(150, 0)
        Me.tgAgrupar.MinimumSize = New System.Drawing.Size(150, 0)
        Me.tgAgrupar.Name = "tgAgrupar"
        Me.tgAgrupar.Properties.AllowFocused = False
        Me.tgAgrupar.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tgAgrupar.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.tgAgrupar.Properties.Appearance.Options.UseFont = True
        Me.tgAgrupar.Properties.Appearance.Options.UseForeColor = True
        Me.tgAgrupar.Properties.FullFocusRect = True
        Me.tgAgrupar.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.tgAgrupar.Properties.OffText = "Detalhado"
        Me.tgAgrupar.Properties.OnText = "Agrupado"
        Me.tgAgrupar.Size = New System.Drawing.Size(150, 26)
        Me.tgAgrupar.TabIndex = 6
        '
        'grdControlDetalhes
        '
        Me.grdControlDetalhes.Location = New System.Drawing.Point(0, 38)
        Me.grdControlDetalhes.MainView = Me.grdViewDetalhes
        Me.grdControlDetalhes.Name = "grdControlDetalhes"
        Me.grdControlDetalhes.Size = New System.Drawing.Size(1000, 402)
        Me.grdControlDetalhes.TabIndex = 4
        Me.grdControlDetalhes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewDetalhes})
        '
        'grdViewDetalhes
        '
        Me.grdViewDetalhes.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.grdViewDetalhes.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.grdViewDetalhes.GridControl = Me.grdControlDetalhes
        Me.grdViewDetalhes.Name = "grdViewDetalhes"
        Me.grdViewDetalhes.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdViewDetalhes.OptionsView.ShowGroupPanel = False
        '
        'lcGrpBase
        '
        Me.lcGrpBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBase.GroupBordersVisible = False
        Me.lcGrpBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.lciTgAgrupar})
        Me.lcGrpBase.Name = "lcGrpBase"
        Me.lcGrpBase.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 10, 0)
        Me.lcGrpBase.Size = New System.Drawing.Size(1000, 440)
        Me.lcGrpBase.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdControlDetalhes
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 28)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(1000, 402)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'lciTgAgrupar
        '
        Me.lciTgAgrupar.Control = Me.tgAgrupar
        Me.lciTgAgrupar.ControlAlignment = System.Drawing.ContentAlignment.TopRight
        Me.lciTgAgrupar.FillControlToClientArea = False
        Me.lciTgAgrupar.Location = New System.Drawing.Point(0, 0)
        Me.lciTgAgrupar.MinSize = New System.Drawing.Size(94, 28)
        Me.lciTgAgrupar.Name = "lciTgAgrupar"
        Me.lciTgAgrupar.Size = New System.Drawing.Size(1000, 28)
        Me.lciTgAgrupar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTgAgrupar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTgAgrupar.TextVisible = False
        '
        'lcBaseRodape
        '
        Me.lcBaseRodape.AllowCustomization = False
        Me.lcBaseRodape.Controls.Add(Me.btnCalculadora)
        Me.lcBaseRodape.Controls.Add(Me.GwBotoesRodape1)
        Me.lcBaseRodape.Controls.Add(Me.btnFecharConta)
        Me.lcBaseRodape.Controls.Add(Me.btnImprimirResumo)
        Me.lcBaseRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lcBaseRodape.Location = New System.Drawing.Point(0, 520)
        Me.lcBaseRodape.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.Name = "lcBaseRodape"
        Me.lcBaseRodape.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseRodape.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseRodape.Root = Me.lcGrpRodape
        Me.lcBaseRodape.Size = New System.Drawing.Size(1000, 80)
        Me.lcBaseRodape.TabIndex = 1
        Me.lcBaseRodape.Text = "LayoutControl2"
        '
        'btnCalculadora
        '
        Me.btnCalculadora.AllowFocus = False
        Me.btnCalculadora.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnCalculadora.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnCalculadora.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnCalculadora.Appearance.Options.UseBackColor = True
        Me.btnCalculadora.Appearance.Options.UseFont = True
        Me.btnCalculadora.Appearance.Options.UseForeColor = True
        Me.btnCalculadora.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnCalculadora.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCalculadora.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.CalculadoraPadrao32x32
        Me.btnCalculadora.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnCalculadora.ImageOptions.ImageToTextIndent = 7
        Me.btnCalculadora.Location = New System.Drawing.Point(314, 0)
        Me.btnCalculadora.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnCalculadora.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnCalculadora.Name = "btnCalculadora"
        Me.btnCalculadora.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnCalculadora.Size = New System.Drawing.Size(70, 80)
        Me.btnCalculadora.TabIndex = 7
        Me.btnCalculadora.Text = "Calculadora" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Ctrl+A)"
        '
        'GwBotoesRodape1
        '
        Me.GwBotoesRodape1.AllowFocus = False
        Me.GwBotoesRodape1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.GwBotoesRodape1.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.GwBotoesRodape1.Appearance.ForeColor = System.Drawing.Color.White
        Me.GwBotoesRodape1.Appearance.Options.UseBackColor = True
        Me.GwBotoesRodape1.Appearance.Options.UseFont = True
        Me.GwBotoesRodape1.Appearance.Options.UseForeColor = True
        Me.GwBotoesRodape1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GwBotoesRodape1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GwBotoesRodape1.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.RecebimentoPadrao
        Me.GwBotoesRodape1.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.GwBotoesRodape1.ImageOptions.ImageToTextIndent = 7
        Me.GwBotoesRodape1.Location = New System.Drawing.Point(632, 0)
        Me.GwBotoesRodape1.MaximumSize = New System.Drawing.Size(70, 80)
        Me.GwBotoesRodape1.MinimumSize = New System.Drawing.Size(70, 80)
        Me.GwBotoesRodape1.Name = "GwBotoesRodape1"
        Me.GwBotoesRodape1.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.GwBotoesRodape1.Size = New System.Drawing.Size(70, 80)
        Me.GwBotoesRodape1.TabIndex = 6
        Me.GwBotoesRodape1.Text = "Receber(F9)"
        '
        'btnFecharConta
        '
        Me.btnFecharConta.AllowFocus = False
        Me.btnFecharConta.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnFecharConta.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnFecharConta.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnFecharConta.Appearance.Options.UseBackColor = True
        Me.btnFecharConta.Appearance.Options.UseFont = True
        Me.btnFecharConta.Appearance.Options.UseForeColor = True
        Me.btnFecharConta.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnFecharConta.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFecharConta.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.FecharContaPadrao32x32
        Me.btnFecharConta.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnFecharConta.ImageOptions.ImageToTextIndent = 7
        Me.btnFecharConta.Location = New System.Drawing.Point(522, 0)
        Me.btnFecharConta.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnFecharConta.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnFecharConta.Name = "btnFecharConta"
        Me.btnFecharConta.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnFecharConta.Size = New System.Drawing.Size(70, 80)
        Me.btnFecharConta.TabIndex = 5
        Me.btnFecharConta.Text = "Fechar Conta" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        '
        'btnImprimirResumo
        '
        Me.btnImprimirResumo.AllowFocus = False
        Me.btnImprimirResumo.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnImprimirResumo.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnImprimirResumo.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnImprimirResumo.Appearance.Options.UseBackColor = True
        Me.btnImprimirResumo.Appearance.Options.UseFont = True
        Me.btnImprimirResumo.Appearance.Options.UseForeColor = True
        Me.btnImprimirResumo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnImprimirResumo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnImprimirResumo.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.ReimprimirFechamentoPadrao32x32
        Me.btnImprimirResumo.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnImprimirResumo.ImageOptions.ImageToTextIndent = 7
        Me.btnImprimirResumo.Location = New System.Drawing.Point(417, 0)
        Me.btnImprimirResumo.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnImprimirResumo.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnImprimirResumo.Name = "btnImprimirResumo"
        Me.btnImprimirResumo.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnImprimirResumo.Size = New System.Drawing.Size(70, 80)
        Me.btnImprimirResumo.TabIndex = 4
        Me.btnImprimirResumo.Text = "Imprimir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Resumo(F5)"
        '
        'lcGrpRodape
        '
        Me.lcGrpRodape.AppearanceGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lcGrpRodape.AppearanceGroup.Options.UseBackColor = True
        Me.lcGrpRodape.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpRodape.GroupBordersVisible = False
        Me.lcGrpRodape.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciBtnImprimirResumo, Me.espacoEsquerdo, Me.EmptySpaceItem1, Me.lciBtnFecharConta, Me.lciBtnReceber, Me.lciBtnCalculadora})
        Me.lcGrpRodape.Name = "lcGrpRodape"
        Me.lcGrpRodape.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcGrpRodape.Size = New System.Drawing.Size(1000, 80)
        Me.lcGrpRodape.TextVisible = False
        '
        'lciBtnImprimirResumo
        '
        Me.lciBtnImprimirResumo.Control = Me.btnImprimirResumo
        Me.lciBtnImprimirResumo.Location = New System.Drawing.Point(417, 0)
        Me.lciBtnImprimirResumo.Name = "lciBtnImprimirResumo"
        Me.lciBtnImprimirResumo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnImprimirResumo.Size = New System.Drawing.Size(105, 80)
        Me.lciBtnImprimirResumo.Tag = "btn"
        Me.lciBtnImprimirResumo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnImprimirResumo.TextVisible = False
        '
        'espacoEsquerdo
        '
        Me.espacoEsquerdo.AllowHotTrack = False
        Me.espacoEsquerdo.Location = New System.Drawing.Point(0, 0)
        Me.espacoEsquerdo.MinSize = New System.Drawing.Size(104, 24)
        Me.espacoEsquerdo.Name = "espacoEsquerdo"
        Me.espacoEsquerdo.Size = New System.Drawing.Size(314, 80)
        Me.espacoEsquerdo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.espacoEsquerdo.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(737, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(263, 80)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciBtnFecharConta
        '
        Me.lciBtnFecharConta.Control = Me.btnFecharConta
        Me.lciBtnFecharConta.Location = New System.Drawing.Point(522, 0)
        Me.lciBtnFecharConta.Name = "lciBtnFecharConta"
        Me.lciBtnFecharConta.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnFecharConta.Size = New System.Drawing.Size(110, 80)
        Me.lciBtnFecharConta.Tag = "btn"
        Me.lciBtnFecharConta.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnFecharConta.TextVisible = False
        '
        'lciBtnReceber
        '
        Me.lciBtnReceber.Control = Me.GwBotoesRodape1
        Me.lciBtnReceber.Location = New System.Drawing.Point(632, 0)
        Me.lciBtnReceber.Name = "lciBtnReceber"
        Me.lciBtnReceber.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnReceber.Size = New System.Drawing.Size(105, 80)
        Me.lciBtnReceber.Tag = "btn"
        Me.lciBtnReceber.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnReceber.TextVisible = False
        '
        'lciBtnCalculadora
        '
        Me.lciBtnCalculadora.Control = Me.btnCalculadora
        Me.lciBtnCalculadora.Location = New System.Drawing.Point(314, 0)
        Me.lciBtnCalculadora.Name = "lciBtnCalculadora"
        Me.lciBtnCalculadora.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnCalculadora.Size = New System.Drawing.Size(103, 80)
        Me.lciBtnCalculadora.Tag = "btn"
        Me.lciBtnCalculadora.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnCalculadora.TextVisible = False
        '
        'lcBaseCabecalho
        '
        Me.lcBaseCabecalho.AllowCustomization = False
        Me.lcBaseCabecalho.Controls.Add(Me.btnFechar)
        Me.lcBaseCabecalho.Controls.Add(Me.gwTitulo)
        Me.lcBaseCabecalho.Dock = System.Windows.Forms.DockStyle.Top
        Me.lcBaseCabecalho.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseCabecalho.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseCabecalho.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseCabecalho.Name = "lcBaseCabecalho"
        Me.lcBaseCabecalho.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseCabecalho.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseCabecalho.Root = Me.lcGrpCabecalho
        Me.lcBaseCabecalho.Size = New System.Drawing.Size(1000, 80)
        Me.lcBaseCabecalho.TabIndex = 2
        Me.lcBaseCabecalho.Text = "LayoutControl3"
        '
        'btnFechar
        '
        Me.btnFechar.Location = New System.Drawing.Point(930, 0)
        Me.btnFechar.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFechar.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnFechar.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.Size = New System.Drawing.Size(70, 80)
        Me.btnFechar.TabIndex = 5
        '
        'gwTitulo
        '
        Me.gwTitulo.BackColor = System.Drawing.Color.White
        Me.gwTitulo.Location = New System.Drawing.Point(0, 0)
        Me.gwTitulo.Name = "gwTitulo"
        Me.gwTitulo.Size = New System.Drawing.Size(930, 80)
        Me.gwTitulo.TabIndex = 4
        '
        'lcGrpCabecalho
        '
        Me.lcGrpCabecalho.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpCabecalho.GroupBordersVisible = False
        Me.lcGrpCabecalho.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciGwTitulo, Me.lciBtnFechar})
        Me.lcGrpCabecalho.Name = "lcGrpCabecalho"
        Me.lcGrpCabecalho.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcGrpCabecalho.Size = New System.Drawing.Size(1000, 80)
        Me.lcGrpCabecalho.TextVisible = False
        '
        'lciGwTitulo
        '
        Me.lciGwTitulo.Control = Me.gwTitulo
        Me.lciGwTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lciGwTitulo.Name = "lciGwTitulo"
        Me.lciGwTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciGwTitulo.Size = New System.Drawing.Size(930, 80)
        Me.lciGwTitulo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGwTitulo.TextVisible = False
        '
        'lciBtnFechar
        '
        Me.lciBtnFechar.Control = Me.btnFechar
        Me.lciBtnFechar.Location = New System.Drawing.Point(930, 0)
        Me.lciBtnFechar.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnFechar.Name = "lciBtnFechar"
        Me.lciBtnFechar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnFechar.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnFechar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnFechar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnFechar.TextVisible = False
        '
        'frm_resumo_venda
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 600)
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.lcBaseCabecalho)
        Me.Controls.Add(Me.lcBaseRodape)
        Me.FadeOnClose = False
        Me.FadeOnLoad = False
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.FullOpacityOnHover = False
        Me.KeyPreview = True
        Me.Name = "frm_resumo_venda"
        Me.Opacity = 1R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "frm_resumo_venda"
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.tgAgrupar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlDetalhes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewDetalhes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTgAgrupar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseRodape.ResumeLayout(False)
        CType(Me.lcGrpRodape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnImprimirResumo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.espacoEsquerdo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFecharConta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnReceber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnCalculadora, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseCabecalho, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseCabecalho.ResumeLayout(False)
        CType(Me.lcGrpCabecalho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGwTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcGrpBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcBaseRodape As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcGrpRodape As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcBaseCabecalho As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcGrpCabecalho As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents gwTitulo As GwFormControles.GwTituloSuperiorBranco
    Friend WithEvents lciGwTitulo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnFechar As GwFormControles.GwBotaoMenuFechar
    Friend WithEvents lciBtnFechar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdControlDetalhes As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewDetalhes As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnImprimirResumo As GwContoles.GwBotoesRodape
    Friend WithEvents lciBtnImprimirResumo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents espacoEsquerdo As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents GwBotoesRodape1 As GwContoles.GwBotoesRodape
    Friend WithEvents btnFecharConta As GwContoles.GwBotoesRodape
    Friend WithEvents lciBtnFecharConta As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciBtnReceber As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnCalculadora As GwContoles.GwBotoesRodape
    Friend WithEvents lciBtnCalculadora As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tgAgrupar As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents lciTgAgrupar As DevExpress.XtraLayout.LayoutControlItem
End Class
