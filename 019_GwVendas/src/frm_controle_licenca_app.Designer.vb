<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_controle_licenca_app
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
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcTitulo = New DevExpress.XtraLayout.LayoutControl()
        Me.txtTitulo = New GwTituloSuperiorBranco()
        Me.btnFechar = New GwFormControles.GwBotaoMenuFechar()
        Me.lcgTitulo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcRodape = New DevExpress.XtraLayout.LayoutControl()
        Me.btnExcluir = New GwContoles.GwBotoesRodape()
        Me.lcgRodape = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciBtnExcluir = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlExcluidas = New DevExpress.XtraGrid.GridControl()
        Me.grdViewExcluidas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlLicenca = New DevExpress.XtraGrid.GridControl()
        Me.grdViewLicenca = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.rgpLicenca = New DevExpress.XtraEditors.RadioGroup()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.lcgAtivas = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcgExcluidas = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLicenca = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.btnLimparCarrinho = New GwContoles.GwBotoesRodape()
        Me.lciBtnCarrinho = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcTitulo.SuspendLayout()
        CType(Me.lcgTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcRodape.SuspendLayout()
        CType(Me.lcgRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnExcluir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.grdControlExcluidas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewExcluidas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlLicenca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewLicenca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgpLicenca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgAtivas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgExcluidas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLicenca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnCarrinho, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcTitulo
        '
        Me.lcTitulo.AllowCustomization = False
        Me.lcTitulo.BackColor = System.Drawing.Color.White
        Me.lcTitulo.Controls.Add(Me.txtTitulo)
        Me.lcTitulo.Controls.Add(Me.btnFechar)
        Me.lcTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lcTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lcTitulo.Margin = New System.Windows.Forms.Padding(0)
        Me.lcTitulo.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcTitulo.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcTitulo.Name = "lcTitulo"
        Me.lcTitulo.Root = Me.lcgTitulo
        Me.lcTitulo.Size = New System.Drawing.Size(1008, 80)
        Me.lcTitulo.TabIndex = 0
        Me.lcTitulo.Text = "LayoutControl1"
        '
        'txtTitulo
        '
        Me.txtTitulo.BackColor = System.Drawing.Color.White
        Me.txtTitulo.Location = New System.Drawing.Point(2, 2)
        Me.txtTitulo.Name = "txtTitulo"
        Me.txtTitulo.Size = New System.Drawing.Size(934, 76)
        Me.txtTitulo.TabIndex = 5
        Me.txtTitulo.Tag = "  Título"
        '
        'btnFechar
        '
        Me.btnFechar.Location = New System.Drawing.Point(938, 0)
        Me.btnFechar.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFechar.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnFechar.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.Size = New System.Drawing.Size(70, 80)
        Me.btnFechar.TabIndex = 4
        '
        'lcgTitulo
        '
        Me.lcgTitulo.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgTitulo.GroupBordersVisible = False
        Me.lcgTitulo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2})
        Me.lcgTitulo.Name = "lcgTitulo"
        Me.lcgTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgTitulo.Size = New System.Drawing.Size(1008, 80)
        Me.lcgTitulo.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.btnFechar
        Me.LayoutControlItem1.Location = New System.Drawing.Point(938, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(70, 80)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtTitulo
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(104, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(938, 80)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'lcRodape
        '
        Me.lcRodape.AllowCustomization = False
        Me.lcRodape.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lcRodape.Controls.Add(Me.btnLimparCarrinho)
        Me.lcRodape.Controls.Add(Me.btnExcluir)
        Me.lcRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lcRodape.Location = New System.Drawing.Point(0, 649)
        Me.lcRodape.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcRodape.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcRodape.Name = "lcRodape"
        Me.lcRodape.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1055, 437, 650, 400))
        Me.lcRodape.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcRodape.Root = Me.lcgRodape
        Me.lcRodape.Size = New System.Drawing.Size(1008, 80)
        Me.lcRodape.TabIndex = 1
        Me.lcRodape.Text = "LayoutControl1"
        '
        'btnExcluir
        '
        Me.btnExcluir.AllowFocus = False
        Me.btnExcluir.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnExcluir.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnExcluir.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnExcluir.Appearance.Options.UseBackColor = True
        Me.btnExcluir.Appearance.Options.UseFont = True
        Me.btnExcluir.Appearance.Options.UseForeColor = True
        Me.btnExcluir.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnExcluir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExcluir.ImageOptions.Image = My.Resources.Resources.DeletarPadrao32x32
        Me.btnExcluir.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnExcluir.ImageOptions.ImageToTextIndent = 7
        Me.btnExcluir.Location = New System.Drawing.Point(464, 0)
        Me.btnExcluir.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnExcluir.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnExcluir.Name = "btnExcluir"
        Me.btnExcluir.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnExcluir.Size = New System.Drawing.Size(70, 80)
        Me.btnExcluir.TabIndex = 4
        Me.btnExcluir.Text = "Excluir"
        '
        'lcgRodape
        '
        Me.lcgRodape.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgRodape.GroupBordersVisible = False
        Me.lcgRodape.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciBtnExcluir, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.lciBtnCarrinho})
        Me.lcgRodape.Name = "Root"
        Me.lcgRodape.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgRodape.Size = New System.Drawing.Size(1008, 80)
        Me.lcgRodape.TextVisible = False
        '
        'lciBtnExcluir
        '
        Me.lciBtnExcluir.Control = Me.btnExcluir
        Me.lciBtnExcluir.Location = New System.Drawing.Point(464, 0)
        Me.lciBtnExcluir.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnExcluir.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnExcluir.Name = "lciBtnExcluir"
        Me.lciBtnExcluir.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnExcluir.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnExcluir.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnExcluir.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnExcluir.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(464, 80)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.BackColor = System.Drawing.Color.White
        Me.lcBase.Controls.Add(Me.grdControlExcluidas)
        Me.lcBase.Controls.Add(Me.grdControlLicenca)
        Me.lcBase.Controls.Add(Me.rgpLicenca)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 80)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(418, 210, 650, 400))
        Me.lcBase.Root = Me.lcgBase
        Me.lcBase.Size = New System.Drawing.Size(1008, 569)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'grdControlExcluidas
        '
        Me.grdControlExcluidas.Location = New System.Drawing.Point(24, 75)
        Me.grdControlExcluidas.MainView = Me.grdViewExcluidas
        Me.grdControlExcluidas.Name = "grdControlExcluidas"
        Me.grdControlExcluidas.Size = New System.Drawing.Size(960, 470)
        Me.grdControlExcluidas.TabIndex = 5
        Me.grdControlExcluidas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewExcluidas})
        '
        'grdViewExcluidas
        '
        Me.grdViewExcluidas.GridControl = Me.grdControlExcluidas
        Me.grdViewExcluidas.Name = "grdViewExcluidas"
        '
        'grdControlLicenca
        '
        Me.grdControlLicenca.Location = New System.Drawing.Point(24, 75)
        Me.grdControlLicenca.MainView = Me.grdViewLicenca
        Me.grdControlLicenca.Name = "grdControlLicenca"
        Me.grdControlLicenca.Size = New System.Drawing.Size(960, 470)
        Me.grdControlLicenca.TabIndex = 4
        Me.grdControlLicenca.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewLicenca})
        '
        'grdViewLicenca
        '
        Me.grdViewLicenca.GridControl = Me.grdControlLicenca
        Me.grdViewLicenca.Name = "grdViewLicenca"
        '
        'rgpLicenca
        '
        Me.rgpLicenca.Location = New System.Drawing.Point(12, 12)
        Me.rgpLicenca.Name = "rgpLicenca"
        Me.rgpLicenca.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Comanda"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Fast"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Totem"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Tablet Mesa")})
        Me.rgpLicenca.Size = New System.Drawing.Size(314, 25)
        Me.rgpLicenca.StyleController = Me.lcBase
        Me.rgpLicenca.TabIndex = 6
        '
        'lcgBase
        '
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1, Me.lciLicenca, Me.EmptySpaceItem1})
        Me.lcgBase.Name = "Root"
        Me.lcgBase.Size = New System.Drawing.Size(1008, 569)
        Me.lcgBase.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 29)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.lcgAtivas
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(988, 520)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcgAtivas, Me.lcgExcluidas})
        '
        'lcgAtivas
        '
        Me.lcgAtivas.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.lcgAtivas.Location = New System.Drawing.Point(0, 0)
        Me.lcgAtivas.Name = "lcgAtivas"
        Me.lcgAtivas.Size = New System.Drawing.Size(964, 474)
        Me.lcgAtivas.Text = "ATIVAS"
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.grdControlLicenca
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(964, 474)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'lcgExcluidas
        '
        Me.lcgExcluidas.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.lcgExcluidas.Location = New System.Drawing.Point(0, 0)
        Me.lcgExcluidas.Name = "lcgExcluidas"
        Me.lcgExcluidas.Size = New System.Drawing.Size(964, 474)
        Me.lcgExcluidas.Text = "EXCLUÍDAS"
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.grdControlExcluidas
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(964, 474)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'lciLicenca
        '
        Me.lciLicenca.Control = Me.rgpLicenca
        Me.lciLicenca.Location = New System.Drawing.Point(0, 0)
        Me.lciLicenca.Name = "lciLicenca"
        Me.lciLicenca.Size = New System.Drawing.Size(318, 29)
        Me.lciLicenca.TextSize = New System.Drawing.Size(0, 0)
        Me.lciLicenca.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(318, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(670, 29)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(618, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(390, 80)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'btnLimparCarrinho
        '
        Me.btnLimparCarrinho.AllowFocus = False
        Me.btnLimparCarrinho.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnLimparCarrinho.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnLimparCarrinho.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnLimparCarrinho.Appearance.Options.UseBackColor = True
        Me.btnLimparCarrinho.Appearance.Options.UseFont = True
        Me.btnLimparCarrinho.Appearance.Options.UseForeColor = True
        Me.btnLimparCarrinho.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnLimparCarrinho.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLimparCarrinho.ImageOptions.Image = My.Resources.Resources.carrinhoCompraSelecionado30x30Branco
        Me.btnLimparCarrinho.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnLimparCarrinho.ImageOptions.ImageToTextIndent = 7
        Me.btnLimparCarrinho.Location = New System.Drawing.Point(534, 0)
        Me.btnLimparCarrinho.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnLimparCarrinho.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnLimparCarrinho.Name = "btnLimparCarrinho"
        Me.btnLimparCarrinho.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnLimparCarrinho.Size = New System.Drawing.Size(70, 80)
        Me.btnLimparCarrinho.TabIndex = 5
        Me.btnLimparCarrinho.Text = "Limpar " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Carrinho"
        '
        'lciBtnCarrinho
        '
        Me.lciBtnCarrinho.Control = Me.btnLimparCarrinho
        Me.lciBtnCarrinho.Location = New System.Drawing.Point(534, 0)
        Me.lciBtnCarrinho.Name = "lciBtnCarrinho"
        Me.lciBtnCarrinho.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnCarrinho.Size = New System.Drawing.Size(84, 80)
        Me.lciBtnCarrinho.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnCarrinho.TextVisible = False
        Me.lciBtnCarrinho.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'frm_controle_licenca_app
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 729)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.lcRodape)
        Me.Controls.Add(Me.lcTitulo)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_controle_licenca_app"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_controle_licenca_app"
        CType(Me.lcTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcTitulo.ResumeLayout(False)
        CType(Me.lcgTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcRodape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcRodape.ResumeLayout(False)
        CType(Me.lcgRodape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnExcluir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.grdControlExcluidas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewExcluidas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlLicenca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewLicenca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgpLicenca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgAtivas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgExcluidas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLicenca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnCarrinho, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents lcTitulo As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgTitulo As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcRodape As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgRodape As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnFechar As GwFormControles.GwBotaoMenuFechar
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtTitulo As GwTituloSuperiorBranco
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnExcluir As GwContoles.GwBotoesRodape
    Friend WithEvents lciBtnExcluir As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents grdControlLicenca As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewLicenca As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents lcgAtivas As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcgExcluidas As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grdControlExcluidas As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewExcluidas As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents rgpLicenca As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents lciLicenca As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnLimparCarrinho As GwContoles.GwBotoesRodape
    Friend WithEvents lciBtnCarrinho As DevExpress.XtraLayout.LayoutControlItem
End Class
