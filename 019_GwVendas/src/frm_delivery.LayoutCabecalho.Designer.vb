Partial Class frm_delivery
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_delivery))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        '
        'lciNome
        '
        Me.lciNome.Padding = New DevExpress.XtraLayout.Utils.Padding(25, 20, 2, 2)
        Me.lciNome.Size = New System.Drawing.Size(345, 57)
        Me.lciNome.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciNome.Text = "Nome"
        Me.lciNome.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciNome.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciNome.TextSize = New System.Drawing.Size(74, 18)
        Me.lciNome.TextToControlDistance = 3
        Me.lciNome.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciCpf
        '
        Me.lciCpf.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciCpf.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciCpf.AppearanceItemCaption.Options.UseFont = True
        Me.lciCpf.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciCpf.Control = Me.lblCpf
        Me.lciCpf.Location = New System.Drawing.Point(0, 174)
        Me.lciCpf.MaxSize = New System.Drawing.Size(0, 57)
        Me.lciCpf.MinSize = New System.Drawing.Size(101, 57)
        Me.lciCpf.Name = "lciCpf"
        Me.lciCpf.Padding = New DevExpress.XtraLayout.Utils.Padding(25, 20, 2, 2)
        Me.lciCpf.Size = New System.Drawing.Size(345, 57)
        Me.lciCpf.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCpf.Text = "Cpf/Cnpj"
        Me.lciCpf.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciCpf.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciCpf.TextSize = New System.Drawing.Size(74, 18)
        Me.lciCpf.TextToControlDistance = 3
        Me.lciCpf.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciEndereco
        '
        Me.lciEndereco.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciEndereco.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciEndereco.AppearanceItemCaption.Options.UseFont = True
        Me.lciEndereco.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciEndereco.Control = Me.lblEndereco
        Me.lciEndereco.Location = New System.Drawing.Point(0, 231)
        Me.lciEndereco.MaxSize = New System.Drawing.Size(0, 77)
        Me.lciEndereco.MinSize = New System.Drawing.Size(101, 77)
        Me.lciEndereco.Name = "lciEndereco"
        Me.lciEndereco.Padding = New DevExpress.XtraLayout.Utils.Padding(25, 20, 2, 2)
        Me.lciEndereco.Size = New System.Drawing.Size(345, 77)
        Me.lciEndereco.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciEndereco.Text = "Endereço"
        Me.lciEndereco.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciEndereco.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciEndereco.TextSize = New System.Drawing.Size(74, 18)
        Me.lciEndereco.TextToControlDistance = 3
        Me.lciEndereco.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciTaxa
        '
        Me.lciTaxa.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTaxa.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciTaxa.AppearanceItemCaption.Options.UseFont = True
        Me.lciTaxa.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciTaxa.Control = Me.pnlTaxa
        Me.lciTaxa.Location = New System.Drawing.Point(238, 40)
        Me.lciTaxa.MaxSize = New System.Drawing.Size(107, 77)
        Me.lciTaxa.MinSize = New System.Drawing.Size(107, 77)
        Me.lciTaxa.Name = "lciTaxa"
        Me.lciTaxa.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 25, 2, 2)
        Me.lciTaxa.Size = New System.Drawing.Size(107, 77)
        Me.lciTaxa.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTaxa.Text = "Taxa"
        Me.lciTaxa.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciTaxa.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciTaxa.TextSize = New System.Drawing.Size(74, 18)
        Me.lciTaxa.TextToControlDistance = 5
        '
        'lciHistoricoPedidoAgrupados
        '
        Me.lciHistoricoPedidoAgrupados.Control = Me.grdControlHistoricoPedido
        Me.lciHistoricoPedidoAgrupados.Location = New System.Drawing.Point(345, 25)
        Me.lciHistoricoPedidoAgrupados.MaxSize = New System.Drawing.Size(165, 118)
        Me.lciHistoricoPedidoAgrupados.MinSize = New System.Drawing.Size(165, 118)
        Me.lciHistoricoPedidoAgrupados.Name = "lciHistoricoPedidoAgrupados"
        Me.lciHistoricoPedidoAgrupados.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciHistoricoPedidoAgrupados.Size = New System.Drawing.Size(165, 150)
        Me.lciHistoricoPedidoAgrupados.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciHistoricoPedidoAgrupados.TextSize = New System.Drawing.Size(0, 0)
        Me.lciHistoricoPedidoAgrupados.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 385)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(345, 24)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 25)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(0, 15)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(104, 15)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(345, 15)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciLblCaixa
        '
        Me.lciLblCaixa.Control = Me.lblCaixa
        Me.lciLblCaixa.Location = New System.Drawing.Point(599, 0)
        Me.lciLblCaixa.MaxSize = New System.Drawing.Size(64, 0)
        Me.lciLblCaixa.MinSize = New System.Drawing.Size(64, 17)
        Me.lciLblCaixa.Name = "lciLblCaixa"
        Me.lciLblCaixa.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciLblCaixa.Size = New System.Drawing.Size(64, 25)
        Me.lciLblCaixa.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciLblCaixa.TextSize = New System.Drawing.Size(0, 0)
        Me.lciLblCaixa.TextVisible = False
        '
        'lciLblServidor
        '
        Me.lciLblServidor.Control = Me.lblServidor
        Me.lciLblServidor.Location = New System.Drawing.Point(663, 0)
        Me.lciLblServidor.MaxSize = New System.Drawing.Size(132, 0)
        Me.lciLblServidor.MinSize = New System.Drawing.Size(132, 17)
        Me.lciLblServidor.Name = "lciLblServidor"
        Me.lciLblServidor.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciLblServidor.Size = New System.Drawing.Size(132, 25)
        Me.lciLblServidor.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciLblServidor.TextSize = New System.Drawing.Size(0, 0)
        Me.lciLblServidor.TextVisible = False
        '
        'lciLblHora
        '
        Me.lciLblHora.Control = Me.lblHora
        Me.lciLblHora.Location = New System.Drawing.Point(795, 0)
        Me.lciLblHora.MaxSize = New System.Drawing.Size(144, 0)
        Me.lciLblHora.MinSize = New System.Drawing.Size(144, 17)
        Me.lciLblHora.Name = "lciLblHora"
        Me.lciLblHora.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciLblHora.Size = New System.Drawing.Size(144, 25)
        Me.lciLblHora.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciLblHora.TextSize = New System.Drawing.Size(0, 0)
        Me.lciLblHora.TextVisible = False
        '
        'lciLblOperador
        '
        Me.lciLblOperador.Control = Me.lblOperador
        Me.lciLblOperador.Location = New System.Drawing.Point(939, 0)
        Me.lciLblOperador.MaxSize = New System.Drawing.Size(174, 0)
        Me.lciLblOperador.MinSize = New System.Drawing.Size(174, 17)
        Me.lciLblOperador.Name = "lciLblOperador"
        Me.lciLblOperador.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciLblOperador.Size = New System.Drawing.Size(174, 25)
        Me.lciLblOperador.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciLblOperador.TextSize = New System.Drawing.Size(0, 0)
        Me.lciLblOperador.TextVisible = False
        '
        'lciAnotacao
        '
        Me.lciAnotacao.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciAnotacao.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciAnotacao.AppearanceItemCaption.Options.UseFont = True
        Me.lciAnotacao.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciAnotacao.Control = Me.txtAnotacao
        Me.lciAnotacao.ImageOptions.Image = CType(resources.GetObject("lciAnotacao.ImageOptions.Image"), System.Drawing.Image)
        Me.lciAnotacao.Location = New System.Drawing.Point(345, 175)
        Me.lciAnotacao.MaxSize = New System.Drawing.Size(0, 34)
        Me.lciAnotacao.MinSize = New System.Drawing.Size(167, 34)
        Me.lciAnotacao.Name = "lciAnotacao"
        Me.lciAnotacao.Size = New System.Drawing.Size(754, 34)
        Me.lciAnotacao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciAnotacao.Text = "Anotação"
        Me.lciAnotacao.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lciAnotacao.TextSize = New System.Drawing.Size(89, 19)
        Me.lciAnotacao.TextToControlDistance = 20
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(1099, 175)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(14, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(14, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(14, 34)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciTabelaPreco
        '
        Me.lciTabelaPreco.Control = Me.lblTabelaPreco
        Me.lciTabelaPreco.Location = New System.Drawing.Point(519, 0)
        Me.lciTabelaPreco.MaxSize = New System.Drawing.Size(80, 0)
        Me.lciTabelaPreco.MinSize = New System.Drawing.Size(80, 17)
        Me.lciTabelaPreco.Name = "lciTabelaPreco"
        Me.lciTabelaPreco.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciTabelaPreco.Size = New System.Drawing.Size(80, 25)
        Me.lciTabelaPreco.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTabelaPreco.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTabelaPreco.TextVisible = False
        Me.lciTabelaPreco.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciSaldoFidelidade
        '
        Me.lciSaldoFidelidade.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 9.75!)
        Me.lciSaldoFidelidade.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lciSaldoFidelidade.AppearanceItemCaption.Options.UseFont = True
        Me.lciSaldoFidelidade.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciSaldoFidelidade.Control = Me.lblSaldoFidelidade
        Me.lciSaldoFidelidade.CustomizationFormText = "Saldo Fidelidade"
        Me.lciSaldoFidelidade.Location = New System.Drawing.Point(0, 308)
        Me.lciSaldoFidelidade.MaxSize = New System.Drawing.Size(0, 77)
        Me.lciSaldoFidelidade.MinSize = New System.Drawing.Size(101, 77)
        Me.lciSaldoFidelidade.Name = "lciSaldoFidelidade"
        Me.lciSaldoFidelidade.Padding = New DevExpress.XtraLayout.Utils.Padding(25, 20, 2, 2)
        Me.lciSaldoFidelidade.Size = New System.Drawing.Size(345, 77)
        Me.lciSaldoFidelidade.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciSaldoFidelidade.Text = "Saldo Fidelidade"
        Me.lciSaldoFidelidade.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciSaldoFidelidade.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciSaldoFidelidade.TextSize = New System.Drawing.Size(74, 18)
        Me.lciSaldoFidelidade.TextToControlDistance = 3
        Me.lciSaldoFidelidade.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lcBaseCabecalho
        '
        Me.lcBaseCabecalho.AllowCustomization = False
        Me.lcBaseCabecalho.Controls.Add(Me.btnMinimizar)
        Me.lcBaseCabecalho.Controls.Add(Me.btnFechar)
        Me.lcBaseCabecalho.Controls.Add(Me.lblVersao)
        Me.lcBaseCabecalho.Controls.Add(Me.btnMenuElevado)
        Me.lcBaseCabecalho.Controls.Add(Me.pctLogo)
        Me.lcBaseCabecalho.Controls.Add(Me.lblTitulo)
        Me.lcBaseCabecalho.Dock = System.Windows.Forms.DockStyle.Top
        Me.lcBaseCabecalho.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseCabecalho.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseCabecalho.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseCabecalho.Name = "lcBaseCabecalho"
        Me.lcBaseCabecalho.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseCabecalho.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseCabecalho.Root = Me.lcBaseGrpCabecalho
        Me.lcBaseCabecalho.Size = New System.Drawing.Size(1130, 80)
        Me.lcBaseCabecalho.TabIndex = 3
        Me.lcBaseCabecalho.Text = "LayoutControl1"
        '
        'btnMinimizar
        '
        Me.btnMinimizar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnMinimizar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMinimizar.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.minimizarPadraoCinza32x32
        Me.btnMinimizar.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.BottomCenter
        Me.btnMinimizar.Location = New System.Drawing.Point(990, 0)
        Me.btnMinimizar.Name = "btnMinimizar"
        Me.btnMinimizar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnMinimizar.Size = New System.Drawing.Size(70, 71)
        Me.btnMinimizar.TabIndex = 9
        '
        'btnFechar
        '
        Me.btnFechar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnFechar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFechar.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.fecharForm40x40
        Me.btnFechar.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.btnFechar.Location = New System.Drawing.Point(1060, 0)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnFechar.Size = New System.Drawing.Size(70, 80)
        Me.btnFechar.TabIndex = 8
        '
        'lblVersao
        '
        Me.lblVersao.Appearance.BackColor = System.Drawing.Color.White
        Me.lblVersao.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersao.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.lblVersao.Appearance.Options.UseBackColor = True
        Me.lblVersao.Appearance.Options.UseFont = True
        Me.lblVersao.Appearance.Options.UseForeColor = True
        Me.lblVersao.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblVersao.Location = New System.Drawing.Point(225, 56)
        Me.lblVersao.MaximumSize = New System.Drawing.Size(21, 13)
        Me.lblVersao.Name = "lblVersao"
        Me.lblVersao.Size = New System.Drawing.Size(21, 13)
        Me.lblVersao.TabIndex = 7
        Me.lblVersao.Text = "3.00"
        '
        'btnMenuElevado
        '
        Me.btnMenuElevado.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnMenuElevado.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMenuElevado.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.MenuPadrao32x32
        Me.btnMenuElevado.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.btnMenuElevado.Location = New System.Drawing.Point(0, 0)
        Me.btnMenuElevado.Name = "btnMenuElevado"
        Me.btnMenuElevado.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnMenuElevado.Size = New System.Drawing.Size(70, 80)
        ToolTipTitleItem1.Text = "Menu"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Abre menu com mais opções."
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Cydarel"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.btnMenuElevado.SuperTip = SuperToolTip1
        Me.btnMenuElevado.TabIndex = 5
        '
        'pctLogo
        '
        Me.pctLogo.EditValue = Global.GwVendas.My.Resources.Resources.logo_gw
        Me.pctLogo.Location = New System.Drawing.Point(70, 0)
        Me.pctLogo.Name = "pctLogo"
        Me.pctLogo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pctLogo.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.pctLogo.Size = New System.Drawing.Size(185, 80)
        Me.pctLogo.TabIndex = 6
        '
        'lblTitulo
        '
        Me.lblTitulo.Appearance.Font = New System.Drawing.Font("Roboto", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitulo.Appearance.Options.UseFont = True
        Me.lblTitulo.Appearance.Options.UseTextOptions = True
        Me.lblTitulo.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblTitulo.AutoEllipsis = True
        Me.lblTitulo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTitulo.Location = New System.Drawing.Point(267, 0)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(723, 80)
        Me.lblTitulo.TabIndex = 4
        Me.lblTitulo.Text = "Título"
        '
        'lcBaseGrpCabecalho
        '
        Me.lcBaseGrpCabecalho.AppearanceGroup.BackColor = System.Drawing.Color.White
        Me.lcBaseGrpCabecalho.AppearanceGroup.Options.UseBackColor = True
        Me.lcBaseGrpCabecalho.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcBaseGrpCabecalho.GroupBordersVisible = False
        Me.lcBaseGrpCabecalho.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciLblTitulo, Me.lciBtnMenuElevado, Me.lciPctLogo, Me.lciLblVersão, Me.lciBtnFechar, Me.lciBtnMinimizar})
        Me.lcBaseGrpCabecalho.Name = "lcBaseGrpCabecalho"
        Me.lcBaseGrpCabecalho.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcBaseGrpCabecalho.Size = New System.Drawing.Size(1130, 80)
        Me.lcBaseGrpCabecalho.TextVisible = False
        '
        'lciLblTitulo
        '
        Me.lciLblTitulo.Control = Me.lblTitulo
        Me.lciLblTitulo.Location = New System.Drawing.Point(267, 0)
        Me.lciLblTitulo.MinSize = New System.Drawing.Size(70, 17)
        Me.lciLblTitulo.Name = "lciLblTitulo"
        Me.lciLblTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciLblTitulo.Size = New System.Drawing.Size(723, 80)
        Me.lciLblTitulo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciLblTitulo.Text = " "
        Me.lciLblTitulo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciLblTitulo.TextVisible = False
        '
        'lciBtnMenuElevado
        '
        Me.lciBtnMenuElevado.Control = Me.btnMenuElevado
        Me.lciBtnMenuElevado.Location = New System.Drawing.Point(0, 0)
        Me.lciBtnMenuElevado.MaxSize = New System.Drawing.Size(70, 0)
        Me.lciBtnMenuElevado.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnMenuElevado.Name = "lciBtnMenuElevado"
        Me.lciBtnMenuElevado.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnMenuElevado.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnMenuElevado.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnMenuElevado.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnMenuElevado.TextVisible = False
        '
        'lciPctLogo
        '
        Me.lciPctLogo.Control = Me.pctLogo
        Me.lciPctLogo.Location = New System.Drawing.Point(70, 0)
        Me.lciPctLogo.MaxSize = New System.Drawing.Size(185, 80)
        Me.lciPctLogo.MinSize = New System.Drawing.Size(185, 80)
        Me.lciPctLogo.Name = "lciPctLogo"
        Me.lciPctLogo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciPctLogo.Size = New System.Drawing.Size(185, 80)
        Me.lciPctLogo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPctLogo.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciPctLogo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPctLogo.TextVisible = False
        '
        'lciLblVersão
        '
        Me.lciLblVersão.Control = Me.lblVersao
        Me.lciLblVersão.ControlAlignment = System.Drawing.ContentAlignment.BottomLeft
        Me.lciLblVersão.FillControlToClientArea = False
        Me.lciLblVersão.Location = New System.Drawing.Point(255, 0)
        Me.lciLblVersão.MaxSize = New System.Drawing.Size(12, 80)
        Me.lciLblVersão.MinSize = New System.Drawing.Size(12, 80)
        Me.lciLblVersão.Name = "lciLblVersão"
        Me.lciLblVersão.Padding = New DevExpress.XtraLayout.Utils.Padding(-30, 0, 0, 11)
        Me.lciLblVersão.Size = New System.Drawing.Size(12, 80)
        Me.lciLblVersão.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciLblVersão.TextSize = New System.Drawing.Size(0, 0)
        Me.lciLblVersão.TextVisible = False
        '
        'lciBtnFechar
        '
        Me.lciBtnFechar.Control = Me.btnFechar
        Me.lciBtnFechar.Location = New System.Drawing.Point(1060, 0)
        Me.lciBtnFechar.MaxSize = New System.Drawing.Size(70, 0)
        Me.lciBtnFechar.MinSize = New System.Drawing.Size(70, 26)
        Me.lciBtnFechar.Name = "lciBtnFechar"
        Me.lciBtnFechar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnFechar.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnFechar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnFechar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnFechar.TextVisible = False
        '
        'lciBtnMinimizar
        '
        Me.lciBtnMinimizar.Control = Me.btnMinimizar
        Me.lciBtnMinimizar.Location = New System.Drawing.Point(990, 0)
        Me.lciBtnMinimizar.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnMinimizar.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnMinimizar.Name = "lciBtnMinimizar"
        Me.lciBtnMinimizar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 9)
        Me.lciBtnMinimizar.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnMinimizar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnMinimizar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnMinimizar.TextVisible = False
        '
        'lcBaseRodape
        '
        Me.lcBaseRodape.AllowCustomization = False
        Me.lcBaseRodape.Controls.Add(Me.chkBtnFuncoes)
        Me.lcBaseRodape.Controls.Add(Me.chkBtnCaixa)
        Me.lcBaseRodape.Controls.Add(Me.chkBtnOperacoes)
        Me.lcBaseRodape.Controls.Add(Me.NvpFrameMenuRodape)
        Me.lcBaseRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lcBaseRodape.Location = New System.Drawing.Point(0, 648)
        Me.lcBaseRodape.MaximumSize = New System.Drawing.Size(0, 120)
        Me.lcBaseRodape.MinimumSize = New System.Drawing.Size(0, 120)
        Me.lcBaseRodape.Name = "lcBaseRodape"
        Me.lcBaseRodape.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseRodape.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseRodape.Root = Me.lcBaseGrpRodape
        Me.lcBaseRodape.Size = New System.Drawing.Size(1130, 120)
        Me.lcBaseRodape.TabIndex = 4
        Me.lcBaseRodape.Text = "LayoutControl1"
        '
        'chkBtnFuncoes
        '
        Me.chkBtnFuncoes.AllowFocus = False
        Me.chkBtnFuncoes.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.chkBtnFuncoes.Appearance.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBtnFuncoes.Appearance.ForeColor = System.Drawing.Color.White
        Me.chkBtnFuncoes.Appearance.Options.UseBackColor = True
        Me.chkBtnFuncoes.Appearance.Options.UseFont = True
        Me.chkBtnFuncoes.Appearance.Options.UseForeColor = True
        Me.chkBtnFuncoes.Appearance.Options.UseTextOptions = True
        Me.chkBtnFuncoes.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.chkBtnFuncoes.AppearanceHovered.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.chkBtnFuncoes.AppearanceHovered.Options.UseBackColor = True
        Me.chkBtnFuncoes.AppearancePressed.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.chkBtnFuncoes.AppearancePressed.Options.UseBackColor = True
        Me.chkBtnFuncoes.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.chkBtnFuncoes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkBtnFuncoes.Location = New System.Drawing.Point(752, 85)
        Me.chkBtnFuncoes.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.chkBtnFuncoes.LookAndFeel.UseDefaultLookAndFeel = False
        Me.chkBtnFuncoes.Name = "chkBtnFuncoes"
        Me.chkBtnFuncoes.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.chkBtnFuncoes.Size = New System.Drawing.Size(378, 35)
        Me.chkBtnFuncoes.TabIndex = 7
        Me.chkBtnFuncoes.Text = "&Funções"
        '
        'chkBtnCaixa
        '
        Me.chkBtnCaixa.AllowFocus = False
        Me.chkBtnCaixa.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.chkBtnCaixa.Appearance.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBtnCaixa.Appearance.ForeColor = System.Drawing.Color.White
        Me.chkBtnCaixa.Appearance.Options.UseBackColor = True
        Me.chkBtnCaixa.Appearance.Options.UseFont = True
        Me.chkBtnCaixa.Appearance.Options.UseForeColor = True
        Me.chkBtnCaixa.Appearance.Options.UseTextOptions = True
        Me.chkBtnCaixa.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.chkBtnCaixa.AppearanceHovered.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.chkBtnCaixa.AppearanceHovered.Options.UseBackColor = True
        Me.chkBtnCaixa.AppearancePressed.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.chkBtnCaixa.AppearancePressed.Options.UseBackColor = True
        Me.chkBtnCaixa.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.chkBtnCaixa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkBtnCaixa.Location = New System.Drawing.Point(376, 85)
        Me.chkBtnCaixa.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.chkBtnCaixa.LookAndFeel.UseDefaultLookAndFeel = False
        Me.chkBtnCaixa.Name = "chkBtnCaixa"
        Me.chkBtnCaixa.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.chkBtnCaixa.Size = New System.Drawing.Size(376, 35)
        Me.chkBtnCaixa.TabIndex = 6
        Me.chkBtnCaixa.Text = "&Caixa"
        '
        'chkBtnOperacoes
        '
        Me.chkBtnOperacoes.AllowFocus = False
        Me.chkBtnOperacoes.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.chkBtnOperacoes.Appearance.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBtnOperacoes.Appearance.ForeColor = System.Drawing.Color.White
        Me.chkBtnOperacoes.Appearance.Options.UseBackColor = True
        Me.chkBtnOperacoes.Appearance.Options.UseFont = True
        Me.chkBtnOperacoes.Appearance.Options.UseForeColor = True
        Me.chkBtnOperacoes.Appearance.Options.UseTextOptions = True
        Me.chkBtnOperacoes.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.chkBtnOperacoes.AppearanceHovered.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.chkBtnOperacoes.AppearanceHovered.Options.UseBackColor = True
        Me.chkBtnOperacoes.AppearancePressed.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.chkBtnOperacoes.AppearancePressed.Options.UseBackColor = True
        Me.chkBtnOperacoes.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.chkBtnOperacoes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkBtnOperacoes.Location = New System.Drawing.Point(0, 85)
        Me.chkBtnOperacoes.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.chkBtnOperacoes.LookAndFeel.UseDefaultLookAndFeel = False
        Me.chkBtnOperacoes.Name = "chkBtnOperacoes"
        Me.chkBtnOperacoes.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.chkBtnOperacoes.Size = New System.Drawing.Size(376, 35)
        Me.chkBtnOperacoes.TabIndex = 5
        Me.chkBtnOperacoes.Text = "&Operações"
        '
        'NvpFrameMenuRodape
        '
        Me.NvpFrameMenuRodape.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.NvpFrameMenuRodape.Appearance.Options.UseBackColor = True
        Me.NvpFrameMenuRodape.Controls.Add(Me.nvpOperacoes)
        Me.NvpFrameMenuRodape.Controls.Add(Me.nvpCaixa)
        Me.NvpFrameMenuRodape.Controls.Add(Me.nvpFuncoes)
        Me.NvpFrameMenuRodape.Location = New System.Drawing.Point(0, 0)
        Me.NvpFrameMenuRodape.Name = "NvpFrameMenuRodape"
        Me.NvpFrameMenuRodape.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.nvpOperacoes, Me.nvpCaixa, Me.nvpFuncoes})
        Me.NvpFrameMenuRodape.SelectedPage = Me.nvpOperacoes
        Me.NvpFrameMenuRodape.Size = New System.Drawing.Size(1130, 80)
        Me.NvpFrameMenuRodape.TabIndex = 4
        Me.NvpFrameMenuRodape.Text = "NavigationFrame1"
        Me.NvpFrameMenuRodape.TransitionAnimationProperties.FrameInterval = 5000
        '
        'nvpOperacoes
        '
        Me.nvpOperacoes.Caption = "nvpOperacoes"
        Me.nvpOperacoes.Controls.Add(Me.lcBaseMenuOperacoes)
        Me.nvpOperacoes.Name = "nvpOperacoes"
        Me.nvpOperacoes.Size = New System.Drawing.Size(1130, 80)
        '
        'lcBaseMenuOperacoes
        '
        Me.lcBaseMenuOperacoes.AllowCustomization = False
        Me.lcBaseMenuOperacoes.Controls.Add(Me.btnEditarCliente)
        Me.lcBaseMenuOperacoes.Controls.Add(Me.btnPizza)
        Me.lcBaseMenuOperacoes.Controls.Add(Me.btnPendura)
        Me.lcBaseMenuOperacoes.Controls.Add(Me.btnAdicionarCliente)
        Me.lcBaseMenuOperacoes.Controls.Add(Me.btnReceber)
        Me.lcBaseMenuOperacoes.Controls.Add(Me.btnObservacoes)
        Me.lcBaseMenuOperacoes.Controls.Add(Me.btnConsultarProdutos)
        Me.lcBaseMenuOperacoes.Controls.Add(Me.btnPedidos)
        Me.lcBaseMenuOperacoes.Controls.Add(Me.btnCancelarUltimo)
        Me.lcBaseMenuOperacoes.Controls.Add(Me.btnDisconto)
        Me.lcBaseMenuOperacoes.Controls.Add(Me.btnExpedicao)
        Me.lcBaseMenuOperacoes.Controls.Add(Me.btnFinalizarPedido)
        Me.lcBaseMenuOperacoes.Controls.Add(Me.btnNovaVenda)
        Me.lcBaseMenuOperacoes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBaseMenuOperacoes.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseMenuOperacoes.Name = "lcBaseMenuOperacoes"
        Me.lcBaseMenuOperacoes.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(155, 154, 650, 400))
        Me.lcBaseMenuOperacoes.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseMenuOperacoes.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseMenuOperacoes.Root = Me.lcBaseGrpMenuOperacoes
        Me.lcBaseMenuOperacoes.Size = New System.Drawing.Size(1130, 80)
        Me.lcBaseMenuOperacoes.TabIndex = 0
        Me.lcBaseMenuOperacoes.Text = "LayoutControl1"
        '
        'btnEditarCliente
        '
        Me.btnEditarCliente.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnEditarCliente.Location = New System.Drawing.Point(792, 0)
        Me.btnEditarCliente.Margin = New System.Windows.Forms.Padding(0)
        Me.btnEditarCliente.Name = "btnEditarCliente"
        Me.btnEditarCliente.Size = New System.Drawing.Size(66, 76)
        Me.btnEditarCliente.TabIndex = 16
        '
        'btnPizza
        '
        Me.btnPizza.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPizza.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnPizza.Appearance.Options.UseFont = True
        Me.btnPizza.Appearance.Options.UseForeColor = True
        Me.btnPizza.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnPizza.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPizza.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.MontarPizzaPadrao32x32
        Me.btnPizza.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnPizza.ImageOptions.ImageToTextIndent = 7
        Me.btnPizza.Location = New System.Drawing.Point(930, 2)
        Me.btnPizza.Name = "btnPizza"
        Me.btnPizza.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnPizza.Size = New System.Drawing.Size(66, 76)
        Me.btnPizza.TabIndex = 15
        Me.btnPizza.Text = "Pizza" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(/)"
        '
        'btnPendura
        '
        Me.btnPendura.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPendura.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnPendura.Appearance.Options.UseFont = True
        Me.btnPendura.Appearance.Options.UseForeColor = True
        Me.btnPendura.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnPendura.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPendura.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.PenduraPadrao32x32
        Me.btnPendura.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnPendura.ImageOptions.ImageToTextIndent = 7
        Me.btnPendura.Location = New System.Drawing.Point(860, 2)
        Me.btnPendura.Name = "btnPendura"
        Me.btnPendura.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnPendura.Size = New System.Drawing.Size(66, 76)
        Me.btnPendura.TabIndex = 14
        Me.btnPendura.Text = "Pendura" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Ctrl + P)"
        '
        'btnAdicionarCliente
        '
        Me.btnAdicionarCliente.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdicionarCliente.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnAdicionarCliente.Appearance.Options.UseFont = True
        Me.btnAdicionarCliente.Appearance.Options.UseForeColor = True
        Me.btnAdicionarCliente.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnAdicionarCliente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAdicionarCliente.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.CadastroClientePadrao32x32
        Me.btnAdicionarCliente.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnAdicionarCliente.ImageOptions.ImageToTextIndent = 7
        Me.btnAdicionarCliente.Location = New System.Drawing.Point(701, 2)
        Me.btnAdicionarCliente.Name = "btnAdicionarCliente"
        Me.btnAdicionarCliente.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnAdicionarCliente.Size = New System.Drawing.Size(89, 76)
        Me.btnAdicionarCliente.TabIndex = 13
        Me.btnAdicionarCliente.Text = "Adicionar Cliente" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Ctrl + N)"
        '
        'btnReceber
        '
        Me.btnReceber.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReceber.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnReceber.Appearance.Options.UseFont = True
        Me.btnReceber.Appearance.Options.UseForeColor = True
        Me.btnReceber.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnReceber.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReceber.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.RecebimentoPadrao
        Me.btnReceber.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnReceber.ImageOptions.ImageToTextIndent = 7
        Me.btnReceber.Location = New System.Drawing.Point(631, 2)
        Me.btnReceber.Name = "btnReceber"
        Me.btnReceber.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnReceber.Size = New System.Drawing.Size(66, 76)
        Me.btnReceber.TabIndex = 12
        Me.btnReceber.Text = "Receber" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F9)"
        '
        'btnObservacoes
        '
        Me.btnObservacoes.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnObservacoes.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnObservacoes.Appearance.Options.UseFont = True
        Me.btnObservacoes.Appearance.Options.UseForeColor = True
        Me.btnObservacoes.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnObservacoes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnObservacoes.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.ObservacaoPadrao32x32
        Me.btnObservacoes.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnObservacoes.ImageOptions.ImageToTextIndent = 7
        Me.btnObservacoes.Location = New System.Drawing.Point(551, 2)
        Me.btnObservacoes.Name = "btnObservacoes"
        Me.btnObservacoes.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnObservacoes.Size = New System.Drawing.Size(76, 76)
        Me.btnObservacoes.TabIndex = 11
        Me.btnObservacoes.Text = "Observações" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(*)"
        '
        'btnConsultarProdutos
        '
        Me.btnConsultarProdutos.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConsultarProdutos.Appearance.ForeColor = System.Drawing.Color.White
    End Sub

End Class
