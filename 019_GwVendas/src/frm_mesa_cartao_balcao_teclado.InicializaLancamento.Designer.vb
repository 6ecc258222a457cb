Partial Class frm_mesa_cartao_balcao_teclado
    Inherits DevExpress.XtraEditors.XtraForm

    'Observação: o procedimento a seguir é exigido pelo Windows Form Designer
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()

        Me.cmbObservacoes.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.cmbObservacoes.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbObservacoes.Properties.PopupFormMinSize = New System.Drawing.Size(0, 150)
        Me.cmbObservacoes.Properties.PopupSizeable = False
        Me.cmbObservacoes.Properties.PopupWidthMode = DevExpress.XtraEditors.PopupWidthMode.UseEditorWidth
        Me.cmbObservacoes.Properties.SelectAllItemVisible = False
        Me.cmbObservacoes.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbObservacoes.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbObservacoes.Size = New System.Drawing.Size(375, 48)
        Me.cmbObservacoes.TabIndex = 0
        '
        'pnlCodigoProduto
        '
        Me.pnlCodigoProduto.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.pnlCodigoProduto.Controls.Add(Me.txtCodigoProduto)
        Me.pnlCodigoProduto.Location = New System.Drawing.Point(0, 33)
        Me.pnlCodigoProduto.MaximumSize = New System.Drawing.Size(0, 50)
        Me.pnlCodigoProduto.MinimumSize = New System.Drawing.Size(0, 50)
        Me.pnlCodigoProduto.Name = "pnlCodigoProduto"
        Me.pnlCodigoProduto.Size = New System.Drawing.Size(214, 50)
        Me.pnlCodigoProduto.TabIndex = 39
        '
        'txtCodigoProduto
        '
        Me.txtCodigoProduto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCodigoProduto.Location = New System.Drawing.Point(1, 1)
        Me.txtCodigoProduto.MaximumSize = New System.Drawing.Size(0, 40)
        Me.txtCodigoProduto.MinimumSize = New System.Drawing.Size(112, 48)
        Me.txtCodigoProduto.Name = "txtCodigoProduto"
        Me.txtCodigoProduto.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(159, Byte), Integer), CType(CType(159, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.txtCodigoProduto.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoProduto.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.txtCodigoProduto.Properties.Appearance.Options.UseBorderColor = True
        Me.txtCodigoProduto.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoProduto.Properties.Appearance.Options.UseForeColor = True
        Me.txtCodigoProduto.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.txtCodigoProduto.Properties.AppearanceDisabled.BorderColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtCodigoProduto.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtCodigoProduto.Properties.AppearanceDisabled.Options.UseBorderColor = True
        Me.txtCodigoProduto.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        Me.txtCodigoProduto.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.txtCodigoProduto.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.txtCodigoProduto.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoProduto.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtCodigoProduto.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.txtCodigoProduto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtCodigoProduto.Size = New System.Drawing.Size(212, 48)
        Me.txtCodigoProduto.TabIndex = 4
        '
        'pnlQuantidade
        '
        Me.pnlQuantidade.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.pnlQuantidade.Controls.Add(Me.txtQtd)
        Me.pnlQuantidade.Location = New System.Drawing.Point(224, 33)
        Me.pnlQuantidade.MaximumSize = New System.Drawing.Size(0, 50)
        Me.pnlQuantidade.MinimumSize = New System.Drawing.Size(0, 50)
        Me.pnlQuantidade.Name = "pnlQuantidade"
        Me.pnlQuantidade.Size = New System.Drawing.Size(112, 50)
        Me.pnlQuantidade.TabIndex = 40
        '
        'txtQtd
        '
        Me.txtQtd.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtQtd.Location = New System.Drawing.Point(1, 1)
        Me.txtQtd.Margin = New System.Windows.Forms.Padding(0)
        Me.txtQtd.MaximumSize = New System.Drawing.Size(0, 48)
        Me.txtQtd.MinimumSize = New System.Drawing.Size(92, 48)
        Me.txtQtd.Name = "txtQtd"
        Me.txtQtd.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(159, Byte), Integer), CType(CType(159, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.txtQtd.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtd.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.txtQtd.Properties.Appearance.Options.UseBorderColor = True
        Me.txtQtd.Properties.Appearance.Options.UseFont = True
        Me.txtQtd.Properties.Appearance.Options.UseForeColor = True
        Me.txtQtd.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQtd.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtQtd.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.txtQtd.Properties.AppearanceDisabled.BorderColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtQtd.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtQtd.Properties.AppearanceDisabled.Options.UseBorderColor = True
        Me.txtQtd.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        Me.txtQtd.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.txtQtd.Properties.AppearanceFocused.Font = New System.Drawing.Font("Roboto", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtd.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.txtQtd.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtQtd.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtQtd.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtQtd.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.txtQtd.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtQtd.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtQtd.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtQtd.Size = New System.Drawing.Size(110, 48)
        Me.txtQtd.TabIndex = 5
        '
        'lblUnidade
        '
        Me.lblUnidade.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblUnidade.Appearance.Font = New System.Drawing.Font("Roboto", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnidade.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.lblUnidade.Appearance.Options.UseBackColor = True
        Me.lblUnidade.Appearance.Options.UseFont = True
        Me.lblUnidade.Appearance.Options.UseForeColor = True
        Me.lblUnidade.Location = New System.Drawing.Point(446, 90)
        Me.lblUnidade.Name = "lblUnidade"
        Me.lblUnidade.Size = New System.Drawing.Size(63, 45)
        Me.lblUnidade.StyleController = Me.lcBasePageLancamento
        Me.lblUnidade.TabIndex = 12
        Me.lblUnidade.Text = "UNIDADE"
        '
        'lblValorUnitario
        '
        Me.lblValorUnitario.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblValorUnitario.Appearance.Font = New System.Drawing.Font("Roboto", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValorUnitario.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.lblValorUnitario.Appearance.Options.UseBackColor = True
        Me.lblValorUnitario.Appearance.Options.UseFont = True
        Me.lblValorUnitario.Appearance.Options.UseForeColor = True
        Me.lblValorUnitario.Appearance.Options.UseTextOptions = True
        Me.lblValorUnitario.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblValorUnitario.Location = New System.Drawing.Point(519, 90)
        Me.lblValorUnitario.Name = "lblValorUnitario"
        Me.lblValorUnitario.Size = New System.Drawing.Size(123, 45)
        Me.lblValorUnitario.StyleController = Me.lcBasePageLancamento
        Me.lblValorUnitario.TabIndex = 10
        Me.lblValorUnitario.Text = "99.999.00"
        '
        'lblDescricaoProduto
        '
        Me.lblDescricaoProduto.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblDescricaoProduto.Appearance.Font = New System.Drawing.Font("Roboto", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescricaoProduto.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.lblDescricaoProduto.Appearance.Options.UseBackColor = True
        Me.lblDescricaoProduto.Appearance.Options.UseFont = True
        Me.lblDescricaoProduto.Appearance.Options.UseForeColor = True
        Me.lblDescricaoProduto.AutoEllipsis = True
        Me.lblDescricaoProduto.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblDescricaoProduto.Location = New System.Drawing.Point(2, 92)
        Me.lblDescricaoProduto.Name = "lblDescricaoProduto"
        Me.lblDescricaoProduto.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.lblDescricaoProduto.Size = New System.Drawing.Size(432, 41)
        Me.lblDescricaoProduto.StyleController = Me.lcBasePageLancamento
        Me.lblDescricaoProduto.TabIndex = 9
        '
        'lcGrpBasePaneLancamento
        '
        Me.lcGrpBasePaneLancamento.AppearanceGroup.BackColor = System.Drawing.Color.Transparent
        Me.lcGrpBasePaneLancamento.AppearanceGroup.Options.UseBackColor = True
        Me.lcGrpBasePaneLancamento.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBasePaneLancamento.GroupBordersVisible = False
        Me.lcGrpBasePaneLancamento.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciGridProdutos, Me.lciObs, Me.lciQuantidadeProduto, Me.lciScroll, Me.LayoutControlItem2, Me.EmptySpaceItem6, Me.lciCodigo, Me.lciUnd, Me.EmptySpaceItem5, Me.lciValorUnitario})
        Me.lcGrpBasePaneLancamento.Name = "Root"
        Me.lcGrpBasePaneLancamento.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcGrpBasePaneLancamento.Size = New System.Drawing.Size(662, 803)
        Me.lcGrpBasePaneLancamento.TextVisible = False
        '
        'lciGridProdutos
        '
        Me.lciGridProdutos.Control = Me.grdControlProdutos
        Me.lciGridProdutos.Location = New System.Drawing.Point(0, 141)
        Me.lciGridProdutos.Name = "lciGridProdutos"
        Me.lciGridProdutos.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciGridProdutos.Size = New System.Drawing.Size(645, 662)
        Me.lciGridProdutos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGridProdutos.TextVisible = False
        '
        'lciObs
        '
        Me.lciObs.AppearanceItemCaption.BackColor = System.Drawing.Color.Transparent
        Me.lciObs.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciObs.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciObs.AppearanceItemCaption.Options.UseBackColor = True
        Me.lciObs.AppearanceItemCaption.Options.UseFont = True
        Me.lciObs.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciObs.Control = Me.pnlObservacao
        Me.lciObs.Location = New System.Drawing.Point(346, 10)
        Me.lciObs.MaxSize = New System.Drawing.Size(0, 80)
        Me.lciObs.MinSize = New System.Drawing.Size(69, 80)
        Me.lciObs.Name = "lciObs"
        Me.lciObs.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 20, 0, 0)
        Me.lciObs.Size = New System.Drawing.Size(316, 80)
        Me.lciObs.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciObs.Text = "Observação"
        Me.lciObs.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciObs.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciObs.TextSize = New System.Drawing.Size(50, 18)
        Me.lciObs.TextToControlDistance = 5
        '
        'lciQuantidadeProduto
        '
        Me.lciQuantidadeProduto.AppearanceItemCaption.BackColor = System.Drawing.Color.Transparent
        Me.lciQuantidadeProduto.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciQuantidadeProduto.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciQuantidadeProduto.AppearanceItemCaption.Options.UseBackColor = True
        Me.lciQuantidadeProduto.AppearanceItemCaption.Options.UseFont = True
        Me.lciQuantidadeProduto.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciQuantidadeProduto.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lciQuantidadeProduto.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lciQuantidadeProduto.Control = Me.pnlQuantidade
        Me.lciQuantidadeProduto.Location = New System.Drawing.Point(214, 10)
        Me.lciQuantidadeProduto.MaxSize = New System.Drawing.Size(132, 80)
        Me.lciQuantidadeProduto.MinSize = New System.Drawing.Size(132, 80)
        Me.lciQuantidadeProduto.Name = "lciQuantidadeProduto"
        Me.lciQuantidadeProduto.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 0, 0)
        Me.lciQuantidadeProduto.Size = New System.Drawing.Size(132, 80)
        Me.lciQuantidadeProduto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciQuantidadeProduto.Text = "Quantidade"
        Me.lciQuantidadeProduto.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciQuantidadeProduto.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciQuantidadeProduto.TextSize = New System.Drawing.Size(50, 18)
        Me.lciQuantidadeProduto.TextToControlDistance = 5
        '
        'lciScroll
        '
        Me.lciScroll.AppearanceItemCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lciScroll.AppearanceItemCaption.Options.UseBackColor = True
        Me.lciScroll.Control = Me.vsbBarra
        Me.lciScroll.Location = New System.Drawing.Point(645, 141)
        Me.lciScroll.MaxSize = New System.Drawing.Size(17, 0)
        Me.lciScroll.MinSize = New System.Drawing.Size(17, 40)
        Me.lciScroll.Name = "lciScroll"
        Me.lciScroll.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciScroll.Size = New System.Drawing.Size(17, 662)
        Me.lciScroll.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciScroll.Text = " "
        Me.lciScroll.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciScroll.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciScroll.TextSize = New System.Drawing.Size(65, 45)
        Me.lciScroll.TextToControlDistance = 5
        Me.lciScroll.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.lblDescricaoProduto
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(0, 45)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(14, 45)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(436, 45)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(662, 10)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciCodigo
        '
        Me.lciCodigo.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciCodigo.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciCodigo.AppearanceItemCaption.Options.UseFont = True
        Me.lciCodigo.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciCodigo.Control = Me.pnlCodigoProduto
        Me.lciCodigo.Location = New System.Drawing.Point(0, 10)
        Me.lciCodigo.MaxSize = New System.Drawing.Size(214, 80)
        Me.lciCodigo.MinSize = New System.Drawing.Size(214, 80)
        Me.lciCodigo.Name = "lciCodigo"
        Me.lciCodigo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciCodigo.Size = New System.Drawing.Size(214, 80)
        Me.lciCodigo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCodigo.Text = "Código"
        Me.lciCodigo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciCodigo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCodigo.TextSize = New System.Drawing.Size(50, 18)
        Me.lciCodigo.TextToControlDistance = 5
        '
        'lciUnd
        '
        Me.lciUnd.Control = Me.lblUnidade
        Me.lciUnd.Location = New System.Drawing.Point(436, 90)
        Me.lciUnd.MaxSize = New System.Drawing.Size(73, 45)
        Me.lciUnd.MinSize = New System.Drawing.Size(73, 45)
        Me.lciUnd.Name = "lciUnd"
        Me.lciUnd.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 0, 0, 0)
        Me.lciUnd.Size = New System.Drawing.Size(73, 45)
        Me.lciUnd.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciUnd.TextSize = New System.Drawing.Size(0, 0)
        Me.lciUnd.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 135)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 6)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 6)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(662, 6)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciValorUnitario
        '
        Me.lciValorUnitario.Control = Me.lblValorUnitario
        Me.lciValorUnitario.Location = New System.Drawing.Point(509, 90)
        Me.lciValorUnitario.MaxSize = New System.Drawing.Size(153, 45)
        Me.lciValorUnitario.MinSize = New System.Drawing.Size(153, 45)
        Me.lciValorUnitario.Name = "lciValorUnitario"
        Me.lciValorUnitario.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 20, 0, 0)
        Me.lciValorUnitario.Size = New System.Drawing.Size(153, 45)
        Me.lciValorUnitario.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciValorUnitario.TextSize = New System.Drawing.Size(0, 0)
        Me.lciValorUnitario.TextVisible = False
        '
        'pnlAtendente
        '
        Me.pnlAtendente.BackColor = System.Drawing.Color.Transparent
        Me.pnlAtendente.Controls.Add(Me.txtCodigoAtendente)
        Me.pnlAtendente.Location = New System.Drawing.Point(30, 540)
        Me.pnlAtendente.MaximumSize = New System.Drawing.Size(0, 50)
        Me.pnlAtendente.MinimumSize = New System.Drawing.Size(0, 50)
        Me.pnlAtendente.Name = "pnlAtendente"
        Me.pnlAtendente.Size = New System.Drawing.Size(285, 50)
        Me.pnlAtendente.TabIndex = 38
        '
        'txtCodigoAtendente
        '
        Me.txtCodigoAtendente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCodigoAtendente.Location = New System.Drawing.Point(1, 1)
        Me.txtCodigoAtendente.MaximumSize = New System.Drawing.Size(283, 48)
        Me.txtCodigoAtendente.MinimumSize = New System.Drawing.Size(283, 48)
        Me.txtCodigoAtendente.Name = "txtCodigoAtendente"
        Me.txtCodigoAtendente.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtCodigoAtendente.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(154, Byte), Integer))
        Me.txtCodigoAtendente.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoAtendente.Properties.Appearance.Options.UseBackColor = True
        Me.txtCodigoAtendente.Properties.Appearance.Options.UseBorderColor = True
        Me.txtCodigoAtendente.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoAtendente.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.txtCodigoAtendente.Properties.AppearanceDisabled.BorderColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtCodigoAtendente.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtCodigoAtendente.Properties.AppearanceDisabled.Options.UseBorderColor = True
        Me.txtCodigoAtendente.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        Me.txtCodigoAtendente.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.txtCodigoAtendente.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoAtendente.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtCodigoAtendente.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtCodigoAtendente.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtCodigoAtendente.Size = New System.Drawing.Size(283, 48)
        Me.txtCodigoAtendente.TabIndex = 3
        '
        'pnlTxtPosicao
        '
        Me.pnlTxtPosicao.BackColor = System.Drawing.Color.Transparent
        Me.pnlTxtPosicao.Controls.Add(Me.txtPosicaoMesa)
        Me.pnlTxtPosicao.Location = New System.Drawing.Point(30, 460)
        Me.pnlTxtPosicao.MaximumSize = New System.Drawing.Size(0, 50)
        Me.pnlTxtPosicao.MinimumSize = New System.Drawing.Size(0, 50)
        Me.pnlTxtPosicao.Name = "pnlTxtPosicao"
        Me.pnlTxtPosicao.Size = New System.Drawing.Size(285, 50)
        Me.pnlTxtPosicao.TabIndex = 37
        '
        'txtPosicaoMesa
        '
        Me.txtPosicaoMesa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPosicaoMesa.Location = New System.Drawing.Point(1, 1)
        Me.txtPosicaoMesa.MaximumSize = New System.Drawing.Size(283, 48)
        Me.txtPosicaoMesa.MinimumSize = New System.Drawing.Size(283, 48)
        Me.txtPosicaoMesa.Name = "txtPosicaoMesa"
        Me.txtPosicaoMesa.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtPosicaoMesa.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(154, Byte), Integer))
        Me.txtPosicaoMesa.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPosicaoMesa.Properties.Appearance.Options.UseBackColor = True
        Me.txtPosicaoMesa.Properties.Appearance.Options.UseBorderColor = True
        Me.txtPosicaoMesa.Properties.Appearance.Options.UseFont = True
        Me.txtPosicaoMesa.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.txtPosicaoMesa.Properties.AppearanceDisabled.BorderColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtPosicaoMesa.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtPosicaoMesa.Properties.AppearanceDisabled.Options.UseBorderColor = True
        Me.txtPosicaoMesa.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        Me.txtPosicaoMesa.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.txtPosicaoMesa.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPosicaoMesa.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtPosicaoMesa.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtPosicaoMesa.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtPosicaoMesa.Size = New System.Drawing.Size(283, 48)
        Me.txtPosicaoMesa.TabIndex = 2
        '
        'pnlEntregarNaMesa
        '
        Me.pnlEntregarNaMesa.BackColor = System.Drawing.Color.Transparent
        Me.pnlEntregarNaMesa.Controls.Add(Me.txtEntregarNaMesa)
        Me.pnlEntregarNaMesa.Location = New System.Drawing.Point(30, 380)
        Me.pnlEntregarNaMesa.MaximumSize = New System.Drawing.Size(0, 50)
        Me.pnlEntregarNaMesa.MinimumSize = New System.Drawing.Size(0, 50)
        Me.pnlEntregarNaMesa.Name = "pnlEntregarNaMesa"
        Me.pnlEntregarNaMesa.Size = New System.Drawing.Size(285, 50)
        Me.pnlEntregarNaMesa.TabIndex = 36
        '
        'txtEntregarNaMesa
        '
        Me.txtEntregarNaMesa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEntregarNaMesa.Location = New System.Drawing.Point(1, 1)
        Me.txtEntregarNaMesa.MaximumSize = New System.Drawing.Size(283, 48)
        Me.txtEntregarNaMesa.MinimumSize = New System.Drawing.Size(283, 48)
        Me.txtEntregarNaMesa.Name = "txtEntregarNaMesa"
        Me.txtEntregarNaMesa.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtEntregarNaMesa.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(154, Byte), Integer))
        Me.txtEntregarNaMesa.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEntregarNaMesa.Properties.Appearance.Options.UseBackColor = True
        Me.txtEntregarNaMesa.Properties.Appearance.Options.UseBorderColor = True
        Me.txtEntregarNaMesa.Properties.Appearance.Options.UseFont = True
        Me.txtEntregarNaMesa.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.txtEntregarNaMesa.Properties.AppearanceDisabled.BorderColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtEntregarNaMesa.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtEntregarNaMesa.Properties.AppearanceDisabled.Options.UseBorderColor = True
        Me.txtEntregarNaMesa.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        Me.txtEntregarNaMesa.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.txtEntregarNaMesa.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtEntregarNaMesa.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtEntregarNaMesa.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtEntregarNaMesa.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtEntregarNaMesa.Size = New System.Drawing.Size(283, 48)
        Me.txtEntregarNaMesa.TabIndex = 1
        '
        'pnlTxtMesa
        '
        Me.pnlTxtMesa.BackColor = System.Drawing.Color.Transparent
        Me.pnlTxtMesa.Controls.Add(Me.txtMesa)
        Me.pnlTxtMesa.Location = New System.Drawing.Point(30, 300)
        Me.pnlTxtMesa.MaximumSize = New System.Drawing.Size(0, 50)
        Me.pnlTxtMesa.MinimumSize = New System.Drawing.Size(0, 50)
        Me.pnlTxtMesa.Name = "pnlTxtMesa"
        Me.pnlTxtMesa.Size = New System.Drawing.Size(285, 50)
        Me.pnlTxtMesa.TabIndex = 35
        '
        'txtMesa
        '
        Me.txtMesa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMesa.Location = New System.Drawing.Point(1, 1)
        Me.txtMesa.MaximumSize = New System.Drawing.Size(283, 48)
        Me.txtMesa.MinimumSize = New System.Drawing.Size(283, 48)
        Me.txtMesa.Name = "txtMesa"
        Me.txtMesa.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtMesa.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(154, Byte), Integer))
        Me.txtMesa.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMesa.Properties.Appearance.Options.UseBackColor = True
        Me.txtMesa.Properties.Appearance.Options.UseBorderColor = True
        Me.txtMesa.Properties.Appearance.Options.UseFont = True
        Me.txtMesa.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.txtMesa.Properties.AppearanceDisabled.BorderColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtMesa.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtMesa.Properties.AppearanceDisabled.Options.UseBorderColor = True
        Me.txtMesa.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        Me.txtMesa.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.txtMesa.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtMesa.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtMesa.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtMesa.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtMesa.Size = New System.Drawing.Size(283, 48)
        Me.txtMesa.TabIndex = 0
        '
        'lblServico
        '
        Me.lblServico.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServico.Appearance.Options.UseFont = True
        Me.lblServico.Appearance.Options.UseTextOptions = True
        Me.lblServico.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblServico.Location = New System.Drawing.Point(115, 705)
        Me.lblServico.Name = "lblServico"
        Me.lblServico.Padding = New System.Windows.Forms.Padding(0, 0, 15, 0)
        Me.lblServico.Size = New System.Drawing.Size(228, 31)
        Me.lblServico.TabIndex = 26
        Me.lblServico.Text = "0,00"
        '
        'lblAcrescimo
        '
        Me.lblAcrescimo.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAcrescimo.Appearance.Options.UseFont = True
        Me.lblAcrescimo.Appearance.Options.UseTextOptions = True
        Me.lblAcrescimo.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblAcrescimo.Location = New System.Drawing.Point(115, 670)
        Me.lblAcrescimo.Name = "lblAcrescimo"
        Me.lblAcrescimo.Padding = New System.Windows.Forms.Padding(0, 0, 15, 0)
        Me.lblAcrescimo.Size = New System.Drawing.Size(228, 31)
        Me.lblAcrescimo.TabIndex = 24
        Me.lblAcrescimo.Text = "0,00"
        '
        'lblDesconto
        '
        Me.lblDesconto.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesconto.Appearance.Options.UseFont = True
        Me.lblDesconto.Appearance.Options.UseTextOptions = True
        Me.lblDesconto.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblDesconto.Location = New System.Drawing.Point(115, 635)
        Me.lblDesconto.Name = "lblDesconto"
        Me.lblDesconto.Padding = New System.Windows.Forms.Padding(0, 0, 15, 0)
        Me.lblDesconto.Size = New System.Drawing.Size(228, 31)
        Me.lblDesconto.TabIndex = 23
        Me.lblDesconto.Text = "0,00"
        '
        'lblSubTotal
        '
        Me.lblSubTotal.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubTotal.Appearance.Options.UseFont = True
        Me.lblSubTotal.Appearance.Options.UseTextOptions = True
        Me.lblSubTotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblSubTotal.Location = New System.Drawing.Point(115, 600)
        Me.lblSubTotal.Name = "lblSubTotal"
        Me.lblSubTotal.Padding = New System.Windows.Forms.Padding(0, 0, 15, 0)
        Me.lblSubTotal.Size = New System.Drawing.Size(228, 31)
        Me.lblSubTotal.TabIndex = 22
        Me.lblSubTotal.Text = "0,00"
        '
        'lcgBase
        '
        Me.lcgBase.AppearanceGroup.BackColor = System.Drawing.Color.Transparent
        Me.lcgBase.AppearanceGroup.Options.UseBackColor = True
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciSubTotal, Me.lciDesconto, Me.lciAcrescimo, Me.lciServico, Me.lciTotal, Me.EmptySpaceItem4, Me.lciMesa, Me.lciEntregarNaMesa, Me.lciPosicaoMesa, Me.lciAtendente, Me.lciNvpFrameCentral, Me.EmptySpaceItem1, Me.lciPctImagemProdutos, Me.LayoutControlItem3})
        Me.lcgBase.Name = "Root"
        Me.lcgBase.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 1)
        Me.lcgBase.Size = New System.Drawing.Size(1007, 804)
        Me.lcgBase.TextVisible = False
        '
        'lciSubTotal
        '
        Me.lciSubTotal.AppearanceItemCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciSubTotal.AppearanceItemCaption.Options.UseFont = True
        Me.lciSubTotal.Control = Me.lblSubTotal
        Me.lciSubTotal.Location = New System.Drawing.Point(0, 598)
        Me.lciSubTotal.MaxSize = New System.Drawing.Size(0, 35)
        Me.lciSubTotal.MinSize = New System.Drawing.Size(108, 35)
        Me.lciSubTotal.Name = "lciSubTotal"
        Me.lciSubTotal.Size = New System.Drawing.Size(345, 35)
        Me.lciSubTotal.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciSubTotal.Spacing = New DevExpress.XtraLayout.Utils.Padding(20, 0, 0, 0)
        Me.lciSubTotal.Text = "SubTotal"
        Me.lciSubTotal.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciSubTotal.TextSize = New System.Drawing.Size(90, 24)
        '
        'lciDesconto
        '
        Me.lciDesconto.AppearanceItemCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciDesconto.AppearanceItemCaption.Options.UseFont = True
        Me.lciDesconto.Control = Me.lblDesconto
        Me.lciDesconto.Location = New System.Drawing.Point(0, 633)
        Me.lciDesconto.MaxSize = New System.Drawing.Size(0, 35)
        Me.lciDesconto.MinSize = New System.Drawing.Size(108, 35)
        Me.lciDesconto.Name = "lciDesconto"
        Me.lciDesconto.Size = New System.Drawing.Size(345, 35)
        Me.lciDesconto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDesconto.Spacing = New DevExpress.XtraLayout.Utils.Padding(20, 0, 0, 0)
        Me.lciDesconto.Text = "Desconto"
        Me.lciDesconto.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciDesconto.TextSize = New System.Drawing.Size(90, 24)
        '
        'lciAcrescimo
        '
        Me.lciAcrescimo.AppearanceItemCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciAcrescimo.AppearanceItemCaption.Options.UseFont = True
        Me.lciAcrescimo.Control = Me.lblAcrescimo
        Me.lciAcrescimo.Location = New System.Drawing.Point(0, 668)
        Me.lciAcrescimo.MaxSize = New System.Drawing.Size(0, 35)
        Me.lciAcrescimo.MinSize = New System.Drawing.Size(108, 35)
        Me.lciAcrescimo.Name = "lciAcrescimo"
        Me.lciAcrescimo.Size = New System.Drawing.Size(345, 35)
        Me.lciAcrescimo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciAcrescimo.Spacing = New DevExpress.XtraLayout.Utils.Padding(20, 0, 0, 0)
        Me.lciAcrescimo.Text = "Acréscimo"
        Me.lciAcrescimo.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciAcrescimo.TextSize = New System.Drawing.Size(90, 24)
        '
        'lciServico
        '
        Me.lciServico.AppearanceItemCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciServico.AppearanceItemCaption.Options.UseFont = True
        Me.lciServico.Control = Me.lblServico
        Me.lciServico.Location = New System.Drawing.Point(0, 703)
        Me.lciServico.MaxSize = New System.Drawing.Size(0, 35)
        Me.lciServico.MinSize = New System.Drawing.Size(108, 35)
        Me.lciServico.Name = "lciServico"
        Me.lciServico.Size = New System.Drawing.Size(345, 35)
        Me.lciServico.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciServico.Spacing = New DevExpress.XtraLayout.Utils.Padding(20, 0, 0, 0)
        Me.lciServico.Text = "Serviço"
        Me.lciServico.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciServico.TextSize = New System.Drawing.Size(90, 24)
        '
        'lciTotal
        '
        Me.lciTotal.AppearanceItemCaption.BackColor = System.Drawing.Color.Transparent
        Me.lciTotal.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTotal.AppearanceItemCaption.ForeColor = System.Drawing.Color.White
        Me.lciTotal.AppearanceItemCaption.Image = Global.GwVendas.My.Resources.Resources.bg_total_exportado_r1_c1
        Me.lciTotal.AppearanceItemCaption.Options.UseBackColor = True
        Me.lciTotal.AppearanceItemCaption.Options.UseFont = True
        Me.lciTotal.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciTotal.AppearanceItemCaption.Options.UseImage = True
        Me.lciTotal.Control = Me.lblTotal
        Me.lciTotal.Location = New System.Drawing.Point(104, 738)
        Me.lciTotal.MaxSize = New System.Drawing.Size(241, 65)
        Me.lciTotal.MinSize = New System.Drawing.Size(241, 65)
        Me.lciTotal.Name = "lciTotal"
        Me.lciTotal.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciTotal.Size = New System.Drawing.Size(241, 65)
        Me.lciTotal.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTotal.Text = "     Total"
        Me.lciTotal.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciTotal.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciTotal.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTotal.TextToControlDistance = 0
        Me.lciTotal.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 597)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(345, 1)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(345, 1)
    End Sub

End Class
