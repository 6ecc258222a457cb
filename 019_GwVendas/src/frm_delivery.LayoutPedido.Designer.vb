Partial Class frm_delivery
  Inherits DevExpress.XtraEditors.XtraForm

  'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
  'Pode ser modificado usando o Windows Form Designer.  
  'Não o modifique usando o editor de códigos.
  <System.Diagnostics.DebuggerStepThrough()>
  Private Sub InitializeComponentPart2()
    txtTelefone.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(203, Byte), Integer))
    txtTelefone.Properties.AppearanceFocused.Options.UseBackColor = True
    txtTelefone.Properties.AppearanceFocused.Options.UseBorderColor = True
    txtTelefone.Properties.AutoHeight = False
    txtTelefone.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
    txtTelefone.Properties.MaxLength = 9
    txtTelefone.Size = New System.Drawing.Size(155, 48)
    txtTelefone.TabIndex = 5
    '
    'pnlDdd
    '
    pnlDdd.Controls.Add(txtDdd)
    pnlDdd.Location = New System.Drawing.Point(25, 65)
    pnlDdd.Name = "pnlDdd"
    pnlDdd.Size = New System.Drawing.Size(50, 50)
    pnlDdd.TabIndex = 25
    '
    'txtDdd
    '
    txtDdd.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    txtDdd.EditValue = ""
    txtDdd.EnterMoveNextControl = True
    txtDdd.Location = New System.Drawing.Point(1, 1)
    txtDdd.Name = "txtDdd"
    txtDdd.Properties.Appearance.BackColor = System.Drawing.Color.White
    txtDdd.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(154, Byte), Integer))
    txtDdd.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    txtDdd.Properties.Appearance.ForeColor = System.Drawing.Color.Black
    txtDdd.Properties.Appearance.Options.UseBackColor = True
    txtDdd.Properties.Appearance.Options.UseBorderColor = True
    txtDdd.Properties.Appearance.Options.UseFont = True
    txtDdd.Properties.Appearance.Options.UseForeColor = True
    txtDdd.Properties.Appearance.Options.UseTextOptions = True
    txtDdd.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
    txtDdd.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer))
    txtDdd.Properties.AppearanceDisabled.BorderColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
    txtDdd.Properties.AppearanceDisabled.Options.UseBackColor = True
    txtDdd.Properties.AppearanceDisabled.Options.UseBorderColor = True
    txtDdd.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
    txtDdd.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(203, Byte), Integer))
    txtDdd.Properties.AppearanceFocused.Options.UseBackColor = True
    txtDdd.Properties.AppearanceFocused.Options.UseBorderColor = True
    txtDdd.Properties.AutoHeight = False
    txtDdd.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
    txtDdd.Properties.MaxLength = 2
    txtDdd.Size = New System.Drawing.Size(48, 48)
    txtDdd.TabIndex = 4
    '
    'lblNumeroControle
    '
    lblNumeroControle.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
    lblNumeroControle.Appearance.ForeColor = System.Drawing.Color.White
    lblNumeroControle.Appearance.Options.UseBackColor = True
    lblNumeroControle.Appearance.Options.UseForeColor = True
    lblNumeroControle.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    lblNumeroControle.Location = New System.Drawing.Point(60, 0)
    lblNumeroControle.Name = "lblNumeroControle"
    lblNumeroControle.Size = New System.Drawing.Size(459, 25)
    lblNumeroControle.TabIndex = 24
    '
    'grdControlHistoricoPedido
    '
    grdControlHistoricoPedido.Location = New System.Drawing.Point(345, 25)
    grdControlHistoricoPedido.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
    grdControlHistoricoPedido.LookAndFeel.UseDefaultLookAndFeel = False
    grdControlHistoricoPedido.MainView = grdViewHistoricoPedido
    grdControlHistoricoPedido.Name = "grdControlHistoricoPedido"
    grdControlHistoricoPedido.Size = New System.Drawing.Size(165, 118)
    grdControlHistoricoPedido.TabIndex = 23
    grdControlHistoricoPedido.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {grdViewHistoricoPedido})
    '
    'grdViewHistoricoPedido
    '
    grdViewHistoricoPedido.Appearance.HeaderPanel.BackColor = System.Drawing.Color.White
    grdViewHistoricoPedido.Appearance.HeaderPanel.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    grdViewHistoricoPedido.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
    grdViewHistoricoPedido.Appearance.HeaderPanel.Options.UseBackColor = True
    grdViewHistoricoPedido.Appearance.HeaderPanel.Options.UseFont = True
    grdViewHistoricoPedido.Appearance.HeaderPanel.Options.UseForeColor = True
    grdViewHistoricoPedido.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    grdViewHistoricoPedido.GridControl = grdControlHistoricoPedido
    grdViewHistoricoPedido.Name = "grdViewHistoricoPedido"
    grdViewHistoricoPedido.OptionsView.ShowGroupPanel = False
    grdViewHistoricoPedido.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
    grdViewHistoricoPedido.OptionsView.ShowIndicator = False
    grdViewHistoricoPedido.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
    grdViewHistoricoPedido.PaintStyleName = "Web"
    '
    'lblCpf
    '
    lblCpf.Appearance.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    lblCpf.Appearance.Options.UseFont = True
    lblCpf.Appearance.Options.UseTextOptions = True
    lblCpf.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
    lblCpf.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    lblCpf.Location = New System.Drawing.Point(25, 197)
    lblCpf.Name = "lblCpf"
    lblCpf.Size = New System.Drawing.Size(300, 32)
    lblCpf.TabIndex = 22
    '
    'lblTaxa
    '
    lblTaxa.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    lblTaxa.Appearance.Options.UseFont = True
    lblTaxa.Appearance.Options.UseTextOptions = True
    lblTaxa.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    lblTaxa.Location = New System.Drawing.Point(115, 528)
    lblTaxa.Name = "lblTaxa"
    lblTaxa.Padding = New System.Windows.Forms.Padding(0, 0, 15, 0)
    lblTaxa.Size = New System.Drawing.Size(228, 35)
    lblTaxa.TabIndex = 20
    lblTaxa.Text = "0,00"
    '
    'lblDesconto
    '
    lblDesconto.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    lblDesconto.Appearance.Options.UseFont = True
    lblDesconto.Appearance.Options.UseTextOptions = True
    lblDesconto.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    lblDesconto.Location = New System.Drawing.Point(115, 489)
    lblDesconto.Name = "lblDesconto"
    lblDesconto.Padding = New System.Windows.Forms.Padding(0, 0, 15, 0)
    lblDesconto.Size = New System.Drawing.Size(228, 35)
    lblDesconto.TabIndex = 19
    lblDesconto.Text = "0,00"
    '
    'lblAcrescimo
    '
    lblAcrescimo.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    lblAcrescimo.Appearance.Options.UseFont = True
    lblAcrescimo.Appearance.Options.UseTextOptions = True
    lblAcrescimo.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    lblAcrescimo.Location = New System.Drawing.Point(115, 450)
    lblAcrescimo.Name = "lblAcrescimo"
    lblAcrescimo.Padding = New System.Windows.Forms.Padding(0, 0, 15, 0)
    lblAcrescimo.Size = New System.Drawing.Size(228, 35)
    lblAcrescimo.TabIndex = 18
    lblAcrescimo.Text = "0,00"
    '
    'lblSubTotal
    '
    lblSubTotal.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    lblSubTotal.Appearance.Options.UseFont = True
    lblSubTotal.Appearance.Options.UseTextOptions = True
    lblSubTotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    lblSubTotal.Location = New System.Drawing.Point(115, 411)
    lblSubTotal.Name = "lblSubTotal"
    lblSubTotal.Padding = New System.Windows.Forms.Padding(0, 0, 15, 0)
    lblSubTotal.Size = New System.Drawing.Size(228, 35)
    lblSubTotal.TabIndex = 17
    lblSubTotal.Text = "0,00"
    '
    'grdControlProdutos
    '
    grdControlProdutos.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    grdControlProdutos.Location = New System.Drawing.Point(345, 329)
    grdControlProdutos.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
    grdControlProdutos.LookAndFeel.UseDefaultLookAndFeel = False
    grdControlProdutos.MainView = grdViewProdutos
    grdControlProdutos.Name = "grdControlProdutos"
    grdControlProdutos.Size = New System.Drawing.Size(768, 301)
    grdControlProdutos.TabIndex = 17
    grdControlProdutos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {grdViewProdutos})
    '
    'grdViewProdutos
    '
    grdViewProdutos.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(203, Byte), Integer))
    grdViewProdutos.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
    grdViewProdutos.Appearance.FocusedRow.Options.UseBackColor = True
    grdViewProdutos.Appearance.FocusedRow.Options.UseForeColor = True
    grdViewProdutos.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
    grdViewProdutos.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.Transparent
    grdViewProdutos.Appearance.HeaderPanel.Font = New System.Drawing.Font("Roboto", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    grdViewProdutos.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.White
    grdViewProdutos.Appearance.HeaderPanel.Options.UseBackColor = True
    grdViewProdutos.Appearance.HeaderPanel.Options.UseBorderColor = True
    grdViewProdutos.Appearance.HeaderPanel.Options.UseFont = True
    grdViewProdutos.Appearance.HeaderPanel.Options.UseForeColor = True
    grdViewProdutos.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
    grdViewProdutos.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Roboto", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    grdViewProdutos.Appearance.HideSelectionRow.Options.UseBackColor = True
    grdViewProdutos.Appearance.HideSelectionRow.Options.UseFont = True
    grdViewProdutos.Appearance.Row.Font = New System.Drawing.Font("Roboto", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    grdViewProdutos.Appearance.Row.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(139, Byte), Integer))
    grdViewProdutos.Appearance.Row.Options.UseFont = True
    grdViewProdutos.Appearance.Row.Options.UseForeColor = True
    grdViewProdutos.Appearance.Row.Options.UseTextOptions = True
    grdViewProdutos.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(203, Byte), Integer))
    grdViewProdutos.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
    grdViewProdutos.Appearance.SelectedRow.Options.UseBackColor = True
    grdViewProdutos.Appearance.SelectedRow.Options.UseForeColor = True
    grdViewProdutos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    grdViewProdutos.ColumnPanelRowHeight = 45
    grdViewProdutos.FixedLineWidth = 1
    grdViewProdutos.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
    grdViewProdutos.GridControl = grdControlProdutos
    grdViewProdutos.Name = "grdViewProdutos"
    grdViewProdutos.OptionsFind.AllowFindPanel = False
    grdViewProdutos.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[False]
    grdViewProdutos.OptionsView.ShowGroupPanel = False
    grdViewProdutos.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
    grdViewProdutos.OptionsView.ShowIndicator = False
    grdViewProdutos.OptionsView.ShowPreviewRowLines = DevExpress.Utils.DefaultBoolean.[False]
    grdViewProdutos.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
    grdViewProdutos.PaintStyleName = "Web"
    '
    'lblUnidade
    '
    lblUnidade.Appearance.Font = New System.Drawing.Font("Roboto", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    lblUnidade.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(142, Byte), Integer))
    lblUnidade.Appearance.Options.UseFont = True
    lblUnidade.Appearance.Options.UseForeColor = True
    lblUnidade.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    lblUnidade.Location = New System.Drawing.Point(1025, 281)
    lblUnidade.Name = "lblUnidade"
    lblUnidade.Size = New System.Drawing.Size(63, 46)
    lblUnidade.TabIndex = 15
    '
    'lblValorUnitario
    '
    lblValorUnitario.Appearance.Font = New System.Drawing.Font("Roboto", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    lblValorUnitario.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(142, Byte), Integer))
    lblValorUnitario.Appearance.Options.UseFont = True
    lblValorUnitario.Appearance.Options.UseForeColor = True
    lblValorUnitario.Appearance.Options.UseTextOptions = True
    lblValorUnitario.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    lblValorUnitario.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    lblValorUnitario.Location = New System.Drawing.Point(921, 281)
    lblValorUnitario.Name = "lblValorUnitario"
    lblValorUnitario.Size = New System.Drawing.Size(100, 46)
    lblValorUnitario.TabIndex = 14
    '
    'lblDescricao
    '
    lblDescricao.Appearance.Font = New System.Drawing.Font("Roboto", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    lblDescricao.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(142, Byte), Integer))
    lblDescricao.Appearance.Options.UseFont = True
    lblDescricao.Appearance.Options.UseForeColor = True
    lblDescricao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    lblDescricao.Location = New System.Drawing.Point(347, 281)
    lblDescricao.Name = "lblDescricao"
    lblDescricao.Size = New System.Drawing.Size(570, 46)
    lblDescricao.TabIndex = 13
    '
    'grdControlHistoricoProdutos
    '
    grdControlHistoricoProdutos.Location = New System.Drawing.Point(510, 25)
    grdControlHistoricoProdutos.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
    grdControlHistoricoProdutos.LookAndFeel.UseDefaultLookAndFeel = False
    grdControlHistoricoProdutos.MainView = grdViewHistoricoProdutos
    grdControlHistoricoProdutos.Name = "grdControlHistoricoProdutos"
    grdControlHistoricoProdutos.Size = New System.Drawing.Size(603, 140)
    grdControlHistoricoProdutos.TabIndex = 9
    grdControlHistoricoProdutos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {grdViewHistoricoProdutos})
    '
    'grdViewHistoricoProdutos
    '
    grdViewHistoricoProdutos.Appearance.Empty.BackColor = System.Drawing.Color.Transparent
    grdViewHistoricoProdutos.Appearance.Empty.Options.UseBackColor = True
    grdViewHistoricoProdutos.Appearance.HeaderPanel.BackColor = System.Drawing.Color.White
    grdViewHistoricoProdutos.Appearance.HeaderPanel.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    grdViewHistoricoProdutos.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
    grdViewHistoricoProdutos.Appearance.HeaderPanel.Options.UseBackColor = True
    grdViewHistoricoProdutos.Appearance.HeaderPanel.Options.UseFont = True
    grdViewHistoricoProdutos.Appearance.HeaderPanel.Options.UseForeColor = True
    grdViewHistoricoProdutos.Appearance.Row.BackColor = System.Drawing.Color.Transparent
    grdViewHistoricoProdutos.Appearance.Row.Options.UseBackColor = True
    grdViewHistoricoProdutos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    grdViewHistoricoProdutos.GridControl = grdControlHistoricoProdutos
    grdViewHistoricoProdutos.Name = "grdViewHistoricoProdutos"
    grdViewHistoricoProdutos.OptionsView.ShowGroupPanel = False
    grdViewHistoricoProdutos.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[True]
    grdViewHistoricoProdutos.OptionsView.ShowIndicator = False
    grdViewHistoricoProdutos.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
    grdViewHistoricoProdutos.PaintStyleName = "Web"
    '
    'lblEndereco
    '
    lblEndereco.Appearance.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    lblEndereco.Appearance.Options.UseFont = True
    lblEndereco.Appearance.Options.UseTextOptions = True
    lblEndereco.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
    lblEndereco.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
    lblEndereco.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
    lblEndereco.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    lblEndereco.Location = New System.Drawing.Point(25, 254)
    lblEndereco.Name = "lblEndereco"
    lblEndereco.Size = New System.Drawing.Size(300, 52)
    lblEndereco.TabIndex = 8
    '
    'lblNome
    '
    lblNome.Appearance.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    lblNome.Appearance.Options.UseFont = True
    lblNome.Appearance.Options.UseTextOptions = True
    lblNome.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
    lblNome.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
    lblNome.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
    lblNome.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    lblNome.Location = New System.Drawing.Point(25, 140)
    lblNome.Name = "lblNome"
    lblNome.Size = New System.Drawing.Size(300, 32)
    lblNome.TabIndex = 6
    '
    'lblTotal
    '
    lblTotal.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(107, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(80, Byte), Integer))
    lblTotal.Appearance.Font = New System.Drawing.Font("Roboto", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    lblTotal.Appearance.ForeColor = System.Drawing.Color.White
    lblTotal.Appearance.Options.UseBackColor = True
    lblTotal.Appearance.Options.UseFont = True
    lblTotal.Appearance.Options.UseForeColor = True
    lblTotal.Appearance.Options.UseTextOptions = True
    lblTotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    lblTotal.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    lblTotal.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
    lblTotal.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.bg_total_exportado_r1_c2
    lblTotal.Location = New System.Drawing.Point(104, 565)
    lblTotal.MaximumSize = New System.Drawing.Size(241, 65)
    lblTotal.MinimumSize = New System.Drawing.Size(241, 65)
    lblTotal.Name = "lblTotal"
    lblTotal.Padding = New System.Windows.Forms.Padding(0, 0, 15, 0)
    lblTotal.Size = New System.Drawing.Size(241, 65)
    lblTotal.TabIndex = 21
    lblTotal.Text = "0,00"
    '
    'lblSaldoFidelidade
    '
    lblSaldoFidelidade.Appearance.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    lblSaldoFidelidade.Appearance.Options.UseFont = True
    lblSaldoFidelidade.Appearance.Options.UseTextOptions = True
    lblSaldoFidelidade.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
    lblSaldoFidelidade.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
    lblSaldoFidelidade.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
    lblSaldoFidelidade.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    lblSaldoFidelidade.Location = New System.Drawing.Point(25, 331)
    lblSaldoFidelidade.Name = "lblSaldoFidelidade"
    lblSaldoFidelidade.Size = New System.Drawing.Size(300, 52)
    lblSaldoFidelidade.TabIndex = 8
    '
    'lcgBase
    '
    lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
    lcgBase.GroupBordersVisible = False
    lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciHistoricoPedido, lciProdutos, lciDescricao, lciValorUnitario, lciUnidade, lciCodigo, lciQuantidade, lciObservacao, lciSubTotal, lciAcrescimo, lciDesconto, lciTaxaTotal, lciTotal, LayoutControlItem1, EmptySpaceItem5, lciNumeroControle, lciDdd, lciTelefone, lciNome, lciCpf, lciEndereco, lciTaxa, lciHistoricoPedidoAgrupados, EmptySpaceItem4, EmptySpaceItem6, lciLblCaixa, lciLblServidor, lciLblHora, lciLblOperador, lciAnotacao, EmptySpaceItem1, lciTabelaPreco, lciSaldoFidelidade})
    lcgBase.Name = "Root"
    lcgBase.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
    lcgBase.Size = New System.Drawing.Size(1113, 630)
    lcgBase.TextVisible = False
    '
    'lciHistoricoPedido
    '
    lciHistoricoPedido.Control = grdControlHistoricoProdutos
    lciHistoricoPedido.Location = New System.Drawing.Point(510, 25)
    lciHistoricoPedido.MaxSize = New System.Drawing.Size(0, 140)
    lciHistoricoPedido.MinSize = New System.Drawing.Size(104, 140)
    lciHistoricoPedido.Name = "lciHistoricoPedido"
    lciHistoricoPedido.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
    lciHistoricoPedido.Size = New System.Drawing.Size(603, 140)
    lciHistoricoPedido.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    lciHistoricoPedido.TextSize = New System.Drawing.Size(0, 0)
    lciHistoricoPedido.TextVisible = False
    '
    'lciProdutos
    '
    lciProdutos.Control = grdControlProdutos
    lciProdutos.Location = New System.Drawing.Point(345, 329)
    lciProdutos.MinSize = New System.Drawing.Size(104, 24)
    lciProdutos.Name = "lciProdutos"
    lciProdutos.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
    lciProdutos.Size = New System.Drawing.Size(768, 301)
    lciProdutos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    lciProdutos.TextSize = New System.Drawing.Size(0, 0)
    lciProdutos.TextVisible = False
    '
    'lciDescricao
    '
    lciDescricao.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    lciDescricao.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
    lciDescricao.AppearanceItemCaption.Options.UseFont = True
    lciDescricao.AppearanceItemCaption.Options.UseForeColor = True
    lciDescricao.Control = lblDescricao
    lciDescricao.Location = New System.Drawing.Point(345, 279)
    lciDescricao.MaxSize = New System.Drawing.Size(0, 50)
    lciDescricao.MinSize = New System.Drawing.Size(70, 50)
    lciDescricao.Name = "lciDescricao"
    lciDescricao.Size = New System.Drawing.Size(574, 50)
    lciDescricao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    lciDescricao.Text = "Descrição"
    lciDescricao.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    lciDescricao.TextLocation = DevExpress.Utils.Locations.Top
    lciDescricao.TextSize = New System.Drawing.Size(0, 0)
    lciDescricao.TextToControlDistance = 0
    lciDescricao.TextVisible = False
    '
    'lciValorUnitario
    '
    lciValorUnitario.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    lciValorUnitario.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
    lciValorUnitario.AppearanceItemCaption.Options.UseFont = True
    lciValorUnitario.AppearanceItemCaption.Options.UseForeColor = True
    lciValorUnitario.Control = lblValorUnitario
    lciValorUnitario.Location = New System.Drawing.Point(919, 279)
    lciValorUnitario.MaxSize = New System.Drawing.Size(104, 50)
    lciValorUnitario.MinSize = New System.Drawing.Size(104, 50)
    lciValorUnitario.Name = "lciValorUnitario"
    lciValorUnitario.Size = New System.Drawing.Size(104, 50)
    lciValorUnitario.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    lciValorUnitario.Text = "Valor Unitário"
    lciValorUnitario.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    lciValorUnitario.TextLocation = DevExpress.Utils.Locations.Top
    lciValorUnitario.TextSize = New System.Drawing.Size(0, 0)
    lciValorUnitario.TextToControlDistance = 0
    lciValorUnitario.TextVisible = False
    '
    'lciUnidade
    '
    lciUnidade.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    lciUnidade.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
    lciUnidade.AppearanceItemCaption.Options.UseFont = True
    lciUnidade.AppearanceItemCaption.Options.UseForeColor = True
    lciUnidade.Control = lblUnidade
    lciUnidade.Location = New System.Drawing.Point(1023, 279)
    lciUnidade.MaxSize = New System.Drawing.Size(90, 0)
    lciUnidade.MinSize = New System.Drawing.Size(90, 40)
    lciUnidade.Name = "lciUnidade"
    lciUnidade.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 25, 2, 2)
    lciUnidade.Size = New System.Drawing.Size(90, 50)
    lciUnidade.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    lciUnidade.Text = "Und"
    lciUnidade.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    lciUnidade.TextLocation = DevExpress.Utils.Locations.Top
    lciUnidade.TextSize = New System.Drawing.Size(0, 0)
    lciUnidade.TextToControlDistance = 0
    lciUnidade.TextVisible = False
    '
    'lciCodigo
    '
    lciCodigo.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    lciCodigo.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
    lciCodigo.AppearanceItemCaption.Options.UseFont = True
    lciCodigo.AppearanceItemCaption.Options.UseForeColor = True
    lciCodigo.Control = pnlCodigo
    lciCodigo.Location = New System.Drawing.Point(345, 209)
    lciCodigo.MaxSize = New System.Drawing.Size(104, 70)
    lciCodigo.MinSize = New System.Drawing.Size(104, 70)
    lciCodigo.Name = "lciCodigo"
    lciCodigo.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 2)
    lciCodigo.Size = New System.Drawing.Size(104, 70)
    lciCodigo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    lciCodigo.Text = "Código"
    lciCodigo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    lciCodigo.TextLocation = DevExpress.Utils.Locations.Top
    lciCodigo.TextSize = New System.Drawing.Size(74, 18)
    lciCodigo.TextToControlDistance = 5
    '
    'lciQuantidade
    '
    lciQuantidade.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    lciQuantidade.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
    lciQuantidade.AppearanceItemCaption.Options.UseFont = True
    lciQuantidade.AppearanceItemCaption.Options.UseForeColor = True
    lciQuantidade.Control = pnlQuantidade
    lciQuantidade.Location = New System.Drawing.Point(449, 209)
    lciQuantidade.MaxSize = New System.Drawing.Size(134, 0)
    lciQuantidade.MinSize = New System.Drawing.Size(134, 45)
    lciQuantidade.Name = "lciQuantidade"
    lciQuantidade.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 0, 2)
    lciQuantidade.Size = New System.Drawing.Size(134, 70)
    lciQuantidade.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    lciQuantidade.Text = "Quantidade"
    lciQuantidade.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    lciQuantidade.TextLocation = DevExpress.Utils.Locations.Top
    lciQuantidade.TextSize = New System.Drawing.Size(74, 18)
    lciQuantidade.TextToControlDistance = 5
    '
    'lciObservacao
    '
    lciObservacao.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    lciObservacao.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
    lciObservacao.AppearanceItemCaption.Options.UseFont = True
    lciObservacao.AppearanceItemCaption.Options.UseForeColor = True
    lciObservacao.Control = pnlObservacao
    lciObservacao.Location = New System.Drawing.Point(583, 209)
    lciObservacao.Name = "lciObservacao"
    lciObservacao.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 25, 0, 2)
    lciObservacao.Size = New System.Drawing.Size(530, 70)
    lciObservacao.Text = "Observação"
    lciObservacao.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    lciObservacao.TextLocation = DevExpress.Utils.Locations.Top
    lciObservacao.TextSize = New System.Drawing.Size(74, 18)
    lciObservacao.TextToControlDistance = 5
    '
    'lciSubTotal
    '
    lciSubTotal.AppearanceItemCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    lciSubTotal.AppearanceItemCaption.Options.UseFont = True
    lciSubTotal.Control = lblSubTotal
    lciSubTotal.Location = New System.Drawing.Point(0, 409)
    lciSubTotal.MaxSize = New System.Drawing.Size(0, 39)
    lciSubTotal.MinSize = New System.Drawing.Size(147, 39)
    lciSubTotal.Name = "lciSubTotal"
    lciSubTotal.Size = New System.Drawing.Size(345, 39)
    lciSubTotal.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    lciSubTotal.Text = "    SubTotal"
    lciSubTotal.TextSize = New System.Drawing.Size(110, 24)
    '
    'lciAcrescimo
    '
    lciAcrescimo.AppearanceItemCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    lciAcrescimo.AppearanceItemCaption.Options.UseFont = True
    lciAcrescimo.Control = lblAcrescimo
    lciAcrescimo.Location = New System.Drawing.Point(0, 448)
    lciAcrescimo.MaxSize = New System.Drawing.Size(0, 39)
    lciAcrescimo.MinSize = New System.Drawing.Size(147, 39)
    lciAcrescimo.Name = "lciAcrescimo"
    lciAcrescimo.Size = New System.Drawing.Size(345, 39)
    lciAcrescimo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    lciAcrescimo.Text = "    Acréscimo"
    lciAcrescimo.TextSize = New System.Drawing.Size(110, 24)
    '
    'lciDesconto
    '
    lciDesconto.AppearanceItemCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    lciDesconto.AppearanceItemCaption.Options.UseFont = True
    lciDesconto.Control = lblDesconto
    lciDesconto.Location = New System.Drawing.Point(0, 487)
    lciDesconto.MaxSize = New System.Drawing.Size(0, 39)
    lciDesconto.MinSize = New System.Drawing.Size(147, 39)
    lciDesconto.Name = "lciDesconto"
    lciDesconto.Size = New System.Drawing.Size(345, 39)
    lciDesconto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    lciDesconto.Text = "    Desconto"
    lciDesconto.TextSize = New System.Drawing.Size(110, 24)
    '
    'lciTaxaTotal
    '
    lciTaxaTotal.AppearanceItemCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    lciTaxaTotal.AppearanceItemCaption.Options.UseFont = True
    lciTaxaTotal.Control = lblTaxa
    lciTaxaTotal.Location = New System.Drawing.Point(0, 526)
    lciTaxaTotal.MaxSize = New System.Drawing.Size(0, 39)
    lciTaxaTotal.MinSize = New System.Drawing.Size(147, 39)
    lciTaxaTotal.Name = "lciTaxaTotal"
    lciTaxaTotal.Size = New System.Drawing.Size(345, 39)
    lciTaxaTotal.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    lciTaxaTotal.Text = "    Taxa"
    lciTaxaTotal.TextSize = New System.Drawing.Size(110, 24)
    '
    'lciTotal
    '
    lciTotal.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    lciTotal.AppearanceItemCaption.Options.UseFont = True
    lciTotal.Control = lblTotal
    lciTotal.Location = New System.Drawing.Point(104, 565)
    lciTotal.MaxSize = New System.Drawing.Size(241, 65)
    lciTotal.MinSize = New System.Drawing.Size(241, 65)
    lciTotal.Name = "lciTotal"
    lciTotal.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
    lciTotal.Size = New System.Drawing.Size(241, 65)
    lciTotal.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    lciTotal.Text = "    Total"
    lciTotal.TextSize = New System.Drawing.Size(0, 0)
    lciTotal.TextVisible = False
    '
    'LayoutControlItem1
    '
    LayoutControlItem1.Control = LabelControl1
    LayoutControlItem1.Location = New System.Drawing.Point(0, 565)
    LayoutControlItem1.Name = "LayoutControlItem1"
    LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
    LayoutControlItem1.Size = New System.Drawing.Size(104, 65)
    LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
    LayoutControlItem1.TextVisible = False
    '
    'EmptySpaceItem5
    '
    EmptySpaceItem5.AllowHotTrack = False
    EmptySpaceItem5.Location = New System.Drawing.Point(510, 165)
    EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
    EmptySpaceItem5.MinSize = New System.Drawing.Size(104, 10)
    EmptySpaceItem5.Name = "EmptySpaceItem5"
    EmptySpaceItem5.Size = New System.Drawing.Size(603, 10)
    EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
    '
    'lciNumeroControle
    '
    lciNumeroControle.AppearanceItemCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
    lciNumeroControle.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    lciNumeroControle.AppearanceItemCaption.ForeColor = System.Drawing.Color.White
    lciNumeroControle.AppearanceItemCaption.Options.UseBackColor = True
    lciNumeroControle.AppearanceItemCaption.Options.UseFont = True
    lciNumeroControle.AppearanceItemCaption.Options.UseForeColor = True
    lciNumeroControle.Control = lblNumeroControle
    lciNumeroControle.Location = New System.Drawing.Point(0, 0)
    lciNumeroControle.MaxSize = New System.Drawing.Size(0, 25)
    lciNumeroControle.MinSize = New System.Drawing.Size(29, 25)
    lciNumeroControle.Name = "lciNumeroControle"
    lciNumeroControle.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
    lciNumeroControle.Size = New System.Drawing.Size(519, 25)
    lciNumeroControle.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    lciNumeroControle.Text = "    Nº Ctrl"
    lciNumeroControle.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    lciNumeroControle.TextLocation = DevExpress.Utils.Locations.Left
    lciNumeroControle.TextSize = New System.Drawing.Size(60, 19)
    lciNumeroControle.TextToControlDistance = 0
    '
    'lciDdd
    '
    lciDdd.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    lciDdd.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
    lciDdd.AppearanceItemCaption.Options.UseFont = True
    lciDdd.AppearanceItemCaption.Options.UseForeColor = True
    lciDdd.Control = pnlDdd
    lciDdd.Location = New System.Drawing.Point(0, 40)
    lciDdd.MaxSize = New System.Drawing.Size(77, 77)
    lciDdd.MinSize = New System.Drawing.Size(77, 57)
    lciDdd.Name = "lciDdd"
    lciDdd.Padding = New DevExpress.XtraLayout.Utils.Padding(25, 2, 2, 2)
    lciDdd.Size = New System.Drawing.Size(77, 77)
    lciDdd.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    lciDdd.Text = "Ddd"
    lciDdd.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    lciDdd.TextLocation = DevExpress.Utils.Locations.Top
    lciDdd.TextSize = New System.Drawing.Size(74, 18)
    lciDdd.TextToControlDistance = 5
    '
    'lciTelefone
    '
    lciTelefone.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    lciTelefone.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
    lciTelefone.AppearanceItemCaption.Options.UseFont = True
    lciTelefone.AppearanceItemCaption.Options.UseForeColor = True
    lciTelefone.Control = pnlTelefone
    lciTelefone.Location = New System.Drawing.Point(77, 40)
    lciTelefone.MaxSize = New System.Drawing.Size(0, 77)
    lciTelefone.MinSize = New System.Drawing.Size(154, 57)
    lciTelefone.Name = "lciTelefone"
    lciTelefone.Size = New System.Drawing.Size(161, 77)
    lciTelefone.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    lciTelefone.Text = "Telefone"
    lciTelefone.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    lciTelefone.TextLocation = DevExpress.Utils.Locations.Top
    lciTelefone.TextSize = New System.Drawing.Size(74, 18)
    lciTelefone.TextToControlDistance = 5
    '
    'lciNome
    '
    lciNome.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    lciNome.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
    lciNome.AppearanceItemCaption.Options.UseFont = True
    lciNome.AppearanceItemCaption.Options.UseForeColor = True
    lciNome.Control = lblNome
    lciNome.Location = New System.Drawing.Point(0, 117)
    lciNome.MaxSize = New System.Drawing.Size(0, 57)
    lciNome.MinSize = New System.Drawing.Size(101, 57)
    lciNome.Name = "lciNome"
  End Sub

End Class
