Partial Class frm_mesa_cartao_balcao_teclado
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.   
    'Não o modifique usando o editor de códigos.

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        ToolTipTitleItem5.Text = "Cydarel"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Edita produtos com montagem ex(PIZZA/COMBO/HAMBURGUER) sem ter finalizado o pedi" &
    "do."
        SuperToolTip1.Items.Add(ToolTipTitleItem5)
        SuperToolTip1.Items.Add(ToolTipItem5)
        Me.btnEditarProdutoEspecial.SuperTip = SuperToolTip1
        Me.btnEditarProdutoEspecial.TabIndex = 10
        Me.btnEditarProdutoEspecial.Text = "Editar " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Especial(F11)"
        '
        'btnReceber
        '
        Me.btnReceber.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReceber.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReceber.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnReceber.Appearance.Options.UseFont = True
        Me.btnReceber.Appearance.Options.UseForeColor = True
        Me.btnReceber.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnReceber.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReceber.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.RecebimentoPadrao
        Me.btnReceber.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnReceber.ImageOptions.ImageToTextIndent = 7
        Me.btnReceber.Location = New System.Drawing.Point(344, 2)
        Me.btnReceber.MaximumSize = New System.Drawing.Size(80, 80)
        Me.btnReceber.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnReceber.Name = "btnReceber"
        Me.btnReceber.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnReceber.Size = New System.Drawing.Size(70, 80)
        Me.btnReceber.TabIndex = 8
        Me.btnReceber.Text = "Receber" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F9)"
        '
        'btnQuantidadePadrao
        '
        Me.btnQuantidadePadrao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnQuantidadePadrao.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuantidadePadrao.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnQuantidadePadrao.Appearance.Options.UseFont = True
        Me.btnQuantidadePadrao.Appearance.Options.UseForeColor = True
        Me.btnQuantidadePadrao.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnQuantidadePadrao.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnQuantidadePadrao.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.QuantidadePadrao32x32
        Me.btnQuantidadePadrao.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnQuantidadePadrao.ImageOptions.ImageToTextIndent = 7
        Me.btnQuantidadePadrao.Location = New System.Drawing.Point(270, 2)
        Me.btnQuantidadePadrao.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnQuantidadePadrao.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnQuantidadePadrao.Name = "btnQuantidadePadrao"
        Me.btnQuantidadePadrao.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnQuantidadePadrao.Size = New System.Drawing.Size(70, 80)
        Me.btnQuantidadePadrao.TabIndex = 7
        Me.btnQuantidadePadrao.Text = "Quantidade" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Padrão(F5)"
        '
        'btnDesconto
        '
        Me.btnDesconto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDesconto.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDesconto.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnDesconto.Appearance.Options.UseFont = True
        Me.btnDesconto.Appearance.Options.UseForeColor = True
        Me.btnDesconto.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnDesconto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDesconto.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.descontoPadrao32x32
        Me.btnDesconto.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnDesconto.ImageOptions.ImageToTextIndent = 7
        Me.btnDesconto.Location = New System.Drawing.Point(196, 2)
        Me.btnDesconto.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnDesconto.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnDesconto.Name = "btnDesconto"
        Me.btnDesconto.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnDesconto.Size = New System.Drawing.Size(70, 80)
        Me.btnDesconto.TabIndex = 6
        Me.btnDesconto.Text = "Desconto" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F4)"
        '
        'btnAbrirGaveta
        '
        Me.btnAbrirGaveta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAbrirGaveta.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAbrirGaveta.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnAbrirGaveta.Appearance.Options.UseFont = True
        Me.btnAbrirGaveta.Appearance.Options.UseForeColor = True
        Me.btnAbrirGaveta.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnAbrirGaveta.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAbrirGaveta.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.CaixaPadrao32x32
        Me.btnAbrirGaveta.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnAbrirGaveta.ImageOptions.ImageToTextIndent = 7
        Me.btnAbrirGaveta.Location = New System.Drawing.Point(122, 2)
        Me.btnAbrirGaveta.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnAbrirGaveta.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnAbrirGaveta.Name = "btnAbrirGaveta"
        Me.btnAbrirGaveta.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnAbrirGaveta.Size = New System.Drawing.Size(70, 80)
        Me.btnAbrirGaveta.TabIndex = 5
        Me.btnAbrirGaveta.Text = "Abrir Gaveta" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F2)"
        '
        'btnNovaVenda
        '
        Me.btnNovaVenda.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNovaVenda.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNovaVenda.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnNovaVenda.Appearance.Options.UseFont = True
        Me.btnNovaVenda.Appearance.Options.UseForeColor = True
        Me.btnNovaVenda.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnNovaVenda.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNovaVenda.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.novoPadrao32x32
        Me.btnNovaVenda.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnNovaVenda.ImageOptions.ImageToTextIndent = 7
        Me.btnNovaVenda.Location = New System.Drawing.Point(48, 2)
        Me.btnNovaVenda.Margin = New System.Windows.Forms.Padding(0)
        Me.btnNovaVenda.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnNovaVenda.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnNovaVenda.Name = "btnNovaVenda"
        Me.btnNovaVenda.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnNovaVenda.Size = New System.Drawing.Size(70, 80)
        Me.btnNovaVenda.TabIndex = 4
        Me.btnNovaVenda.Text = "Nova Venda" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        '
        'btnAlterarQuantidade
        '
        Me.btnAlterarQuantidade.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnAlterarQuantidade.Appearance.Options.UseForeColor = True
        Me.btnAlterarQuantidade.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnAlterarQuantidade.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAlterarQuantidade.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.AdicionarPadrao32x32
        Me.btnAlterarQuantidade.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnAlterarQuantidade.Location = New System.Drawing.Point(888, 2)
        Me.btnAlterarQuantidade.Name = "btnAlterarQuantidade"
        Me.btnAlterarQuantidade.Size = New System.Drawing.Size(77, 76)
        Me.btnAlterarQuantidade.TabIndex = 16
        Me.btnAlterarQuantidade.Text = "Alterar Qtd" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "( . )"
        '
        'lcGrpBaseMenuCaixa
        '
        Me.lcGrpBaseMenuCaixa.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBaseMenuCaixa.GroupBordersVisible = False
        Me.lcGrpBaseMenuCaixa.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciBtnNovaVenda, Me.lciBtnDesconto, Me.lciBtnQtdPadrao, Me.lciBtnAbrirGaveta, Me.lciBtnReceber, Me.lciBtnEditarProdutoEspecial, Me.lciBtnCancelarUltimo, Me.lciBtnDeletaProdutos, Me.lciBtnControleDeEspera, Me.lciBtnMontagemPizza, Me.lciBtnFecharConta, Me.EmptySpaceItem9, Me.espacoEsquerdoCaixa, Me.lciBtnAlterarQtd})
        Me.lcGrpBaseMenuCaixa.Name = "Root"
        Me.lcGrpBaseMenuCaixa.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcGrpBaseMenuCaixa.Size = New System.Drawing.Size(1024, 80)
        Me.lcGrpBaseMenuCaixa.TextVisible = False
        '
        'lciBtnNovaVenda
        '
        Me.lciBtnNovaVenda.Control = Me.btnNovaVenda
        Me.lciBtnNovaVenda.ControlAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.lciBtnNovaVenda.FillControlToClientArea = False
        Me.lciBtnNovaVenda.Location = New System.Drawing.Point(46, 0)
        Me.lciBtnNovaVenda.MaxSize = New System.Drawing.Size(74, 0)
        Me.lciBtnNovaVenda.MinSize = New System.Drawing.Size(74, 1)
        Me.lciBtnNovaVenda.Name = "lciBtnNovaVenda"
        Me.lciBtnNovaVenda.Size = New System.Drawing.Size(74, 80)
        Me.lciBtnNovaVenda.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnNovaVenda.Tag = "btn"
        Me.lciBtnNovaVenda.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnNovaVenda.TextVisible = False
        '
        'lciBtnDesconto
        '
        Me.lciBtnDesconto.Control = Me.btnDesconto
        Me.lciBtnDesconto.ControlAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.lciBtnDesconto.FillControlToClientArea = False
        Me.lciBtnDesconto.Location = New System.Drawing.Point(194, 0)
        Me.lciBtnDesconto.MaxSize = New System.Drawing.Size(74, 80)
        Me.lciBtnDesconto.MinSize = New System.Drawing.Size(74, 80)
        Me.lciBtnDesconto.Name = "lciBtnDesconto"
        Me.lciBtnDesconto.Size = New System.Drawing.Size(74, 80)
        Me.lciBtnDesconto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnDesconto.Tag = "btn"
        Me.lciBtnDesconto.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnDesconto.TextVisible = False
        '
        'lciBtnQtdPadrao
        '
        Me.lciBtnQtdPadrao.Control = Me.btnQuantidadePadrao
        Me.lciBtnQtdPadrao.ControlAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.lciBtnQtdPadrao.FillControlToClientArea = False
        Me.lciBtnQtdPadrao.Location = New System.Drawing.Point(268, 0)
        Me.lciBtnQtdPadrao.MaxSize = New System.Drawing.Size(74, 80)
        Me.lciBtnQtdPadrao.MinSize = New System.Drawing.Size(74, 80)
        Me.lciBtnQtdPadrao.Name = "lciBtnQtdPadrao"
        Me.lciBtnQtdPadrao.Size = New System.Drawing.Size(74, 80)
        Me.lciBtnQtdPadrao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnQtdPadrao.Tag = "btn"
        Me.lciBtnQtdPadrao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnQtdPadrao.TextVisible = False
        '
        'lciBtnAbrirGaveta
        '
        Me.lciBtnAbrirGaveta.Control = Me.btnAbrirGaveta
        Me.lciBtnAbrirGaveta.ControlAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.lciBtnAbrirGaveta.FillControlToClientArea = False
        Me.lciBtnAbrirGaveta.Location = New System.Drawing.Point(120, 0)
        Me.lciBtnAbrirGaveta.MaxSize = New System.Drawing.Size(74, 80)
        Me.lciBtnAbrirGaveta.MinSize = New System.Drawing.Size(74, 80)
        Me.lciBtnAbrirGaveta.Name = "lciBtnAbrirGaveta"
        Me.lciBtnAbrirGaveta.Size = New System.Drawing.Size(74, 80)
        Me.lciBtnAbrirGaveta.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnAbrirGaveta.Tag = "btn"
        Me.lciBtnAbrirGaveta.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnAbrirGaveta.TextVisible = False
        '
        'lciBtnReceber
        '
        Me.lciBtnReceber.Control = Me.btnReceber
        Me.lciBtnReceber.ControlAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.lciBtnReceber.FillControlToClientArea = False
        Me.lciBtnReceber.Location = New System.Drawing.Point(342, 0)
        Me.lciBtnReceber.MaxSize = New System.Drawing.Size(74, 80)
        Me.lciBtnReceber.MinSize = New System.Drawing.Size(74, 80)
        Me.lciBtnReceber.Name = "lciBtnReceber"
        Me.lciBtnReceber.Size = New System.Drawing.Size(74, 80)
        Me.lciBtnReceber.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnReceber.Tag = "btn"
        Me.lciBtnReceber.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnReceber.TextVisible = False
        '
        'lciBtnEditarProdutoEspecial
        '
        Me.lciBtnEditarProdutoEspecial.Control = Me.btnEditarProdutoEspecial
        Me.lciBtnEditarProdutoEspecial.Location = New System.Drawing.Point(416, 0)
        Me.lciBtnEditarProdutoEspecial.MaxSize = New System.Drawing.Size(77, 80)
        Me.lciBtnEditarProdutoEspecial.MinSize = New System.Drawing.Size(77, 80)
        Me.lciBtnEditarProdutoEspecial.Name = "lciBtnEditarProdutoEspecial"
        Me.lciBtnEditarProdutoEspecial.Size = New System.Drawing.Size(77, 80)
        Me.lciBtnEditarProdutoEspecial.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnEditarProdutoEspecial.Tag = "btn"
        Me.lciBtnEditarProdutoEspecial.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnEditarProdutoEspecial.TextVisible = False
        '
        'lciBtnCancelarUltimo
        '
        Me.lciBtnCancelarUltimo.Control = Me.btnCancelaUltimoProduto
        Me.lciBtnCancelarUltimo.Location = New System.Drawing.Point(493, 0)
        Me.lciBtnCancelarUltimo.MaxSize = New System.Drawing.Size(74, 80)
        Me.lciBtnCancelarUltimo.MinSize = New System.Drawing.Size(74, 80)
        Me.lciBtnCancelarUltimo.Name = "lciBtnCancelarUltimo"
        Me.lciBtnCancelarUltimo.Size = New System.Drawing.Size(74, 80)
        Me.lciBtnCancelarUltimo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnCancelarUltimo.Tag = "btn"
        Me.lciBtnCancelarUltimo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnCancelarUltimo.TextVisible = False
        '
        'lciBtnDeletaProdutos
        '
        Me.lciBtnDeletaProdutos.Control = Me.btnDeletarProduto
        Me.lciBtnDeletaProdutos.Location = New System.Drawing.Point(567, 0)
        Me.lciBtnDeletaProdutos.MaxSize = New System.Drawing.Size(87, 80)
        Me.lciBtnDeletaProdutos.MinSize = New System.Drawing.Size(87, 80)
        Me.lciBtnDeletaProdutos.Name = "lciBtnDeletaProdutos"
        Me.lciBtnDeletaProdutos.Size = New System.Drawing.Size(87, 80)
        Me.lciBtnDeletaProdutos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnDeletaProdutos.Tag = "btn"
        Me.lciBtnDeletaProdutos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnDeletaProdutos.TextVisible = False
        '
        'lciBtnControleDeEspera
        '
        Me.lciBtnControleDeEspera.Control = Me.btnControleEsperaBalcao
        Me.lciBtnControleDeEspera.Location = New System.Drawing.Point(654, 0)
        Me.lciBtnControleDeEspera.MaxSize = New System.Drawing.Size(84, 80)
        Me.lciBtnControleDeEspera.MinSize = New System.Drawing.Size(84, 80)
        Me.lciBtnControleDeEspera.Name = "lciBtnControleDeEspera"
        Me.lciBtnControleDeEspera.Size = New System.Drawing.Size(84, 80)
        Me.lciBtnControleDeEspera.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnControleDeEspera.Tag = "btn"
        Me.lciBtnControleDeEspera.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnControleDeEspera.TextVisible = False
        '
        'lciBtnMontagemPizza
        '
        Me.lciBtnMontagemPizza.Control = Me.btnMontagemPizza
        Me.lciBtnMontagemPizza.Location = New System.Drawing.Point(738, 0)
        Me.lciBtnMontagemPizza.MaxSize = New System.Drawing.Size(74, 80)
        Me.lciBtnMontagemPizza.MinSize = New System.Drawing.Size(74, 80)
        Me.lciBtnMontagemPizza.Name = "lciBtnMontagemPizza"
        Me.lciBtnMontagemPizza.Size = New System.Drawing.Size(74, 80)
        Me.lciBtnMontagemPizza.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnMontagemPizza.Tag = "btn"
        Me.lciBtnMontagemPizza.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnMontagemPizza.TextVisible = False
        '
        'lciBtnFecharConta
        '
        Me.lciBtnFecharConta.Control = Me.btnFechamentoConta
        Me.lciBtnFecharConta.Location = New System.Drawing.Point(812, 0)
        Me.lciBtnFecharConta.MaxSize = New System.Drawing.Size(74, 80)
        Me.lciBtnFecharConta.MinSize = New System.Drawing.Size(74, 80)
        Me.lciBtnFecharConta.Name = "lciBtnFecharConta"
        Me.lciBtnFecharConta.Size = New System.Drawing.Size(74, 80)
        Me.lciBtnFecharConta.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnFecharConta.Tag = "btn"
        Me.lciBtnFecharConta.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnFecharConta.TextVisible = False
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(967, 0)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(1, 24)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(57, 80)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'espacoEsquerdoCaixa
        '
        Me.espacoEsquerdoCaixa.AllowHotTrack = False
        Me.espacoEsquerdoCaixa.Location = New System.Drawing.Point(0, 0)
        Me.espacoEsquerdoCaixa.MinSize = New System.Drawing.Size(1, 24)
        Me.espacoEsquerdoCaixa.Name = "espacoEsquerdoCaixa"
        Me.espacoEsquerdoCaixa.Size = New System.Drawing.Size(46, 80)
        Me.espacoEsquerdoCaixa.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.espacoEsquerdoCaixa.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciBtnAlterarQtd
        '
        Me.lciBtnAlterarQtd.Control = Me.btnAlterarQuantidade
        Me.lciBtnAlterarQtd.Location = New System.Drawing.Point(886, 0)
        Me.lciBtnAlterarQtd.MaxSize = New System.Drawing.Size(81, 0)
        Me.lciBtnAlterarQtd.MinSize = New System.Drawing.Size(74, 26)
        Me.lciBtnAlterarQtd.Name = "lciBtnAlterarQtd"
        Me.lciBtnAlterarQtd.Size = New System.Drawing.Size(81, 80)
        Me.lciBtnAlterarQtd.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnAlterarQtd.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnAlterarQtd.TextVisible = False
        '
        'nvpOperacoes
        '
        Me.nvpOperacoes.Caption = "nvpOperacoes"
        Me.nvpOperacoes.Controls.Add(Me.lcBaseMenuOperacoes)
        Me.nvpOperacoes.Name = "nvpOperacoes"
        Me.nvpOperacoes.Size = New System.Drawing.Size(1024, 80)
        '
        'lcBaseMenuOperacoes
        '
        Me.lcBaseMenuOperacoes.AllowCustomization = False
        Me.lcBaseMenuOperacoes.Controls.Add(Me.btnTransferenciaPosicaoMesa)
        Me.lcBaseMenuOperacoes.Controls.Add(Me.gwBtnAgrupar)
        Me.lcBaseMenuOperacoes.Controls.Add(Me.btnBloquearCartao)
        Me.lcBaseMenuOperacoes.Controls.Add(Me.btnDesbloqueioLancamento)
        Me.lcBaseMenuOperacoes.Controls.Add(Me.btnTransferencia)
        Me.lcBaseMenuOperacoes.Controls.Add(Me.btnDesaGrupar)
        Me.lcBaseMenuOperacoes.Controls.Add(Me.btnControleDeSenha)
        Me.lcBaseMenuOperacoes.Controls.Add(Me.btnTrocoExtra)
        Me.lcBaseMenuOperacoes.Controls.Add(Me.btnPagamentoRetirada)
        Me.lcBaseMenuOperacoes.Controls.Add(Me.btnControleDeRepique)
        Me.lcBaseMenuOperacoes.Controls.Add(Me.btnControleDePendura)
        Me.lcBaseMenuOperacoes.Controls.Add(Me.btnVisualizarCupons)
        Me.lcBaseMenuOperacoes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBaseMenuOperacoes.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseMenuOperacoes.Name = "lcBaseMenuOperacoes"
        Me.lcBaseMenuOperacoes.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(482, 72, 650, 400))
        Me.lcBaseMenuOperacoes.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseMenuOperacoes.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseMenuOperacoes.Root = Me.lcGrpBaseMenuOperacoes
        Me.lcBaseMenuOperacoes.Size = New System.Drawing.Size(1024, 80)
        Me.lcBaseMenuOperacoes.TabIndex = 0
        Me.lcBaseMenuOperacoes.Text = "LayoutControl1"
        '
        'btnTransferenciaPosicaoMesa
        '
        Me.btnTransferenciaPosicaoMesa.AllowFocus = False
        Me.btnTransferenciaPosicaoMesa.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnTransferenciaPosicaoMesa.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnTransferenciaPosicaoMesa.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnTransferenciaPosicaoMesa.Appearance.Options.UseBackColor = True
        Me.btnTransferenciaPosicaoMesa.Appearance.Options.UseFont = True
        Me.btnTransferenciaPosicaoMesa.Appearance.Options.UseForeColor = True
        Me.btnTransferenciaPosicaoMesa.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnTransferenciaPosicaoMesa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTransferenciaPosicaoMesa.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.TransferirTodosPadrao32x32
        Me.btnTransferenciaPosicaoMesa.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnTransferenciaPosicaoMesa.ImageOptions.ImageToTextIndent = 7
        Me.btnTransferenciaPosicaoMesa.Location = New System.Drawing.Point(925, 0)
        Me.btnTransferenciaPosicaoMesa.Margin = New System.Windows.Forms.Padding(0)
        Me.btnTransferenciaPosicaoMesa.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnTransferenciaPosicaoMesa.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnTransferenciaPosicaoMesa.Name = "btnTransferenciaPosicaoMesa"
        Me.btnTransferenciaPosicaoMesa.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnTransferenciaPosicaoMesa.Size = New System.Drawing.Size(70, 80)
        Me.btnTransferenciaPosicaoMesa.TabIndex = 15
        Me.btnTransferenciaPosicaoMesa.Text = "Posição " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Mesa" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Ctrl+Shift+N)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'gwBtnAgrupar
        '
        Me.gwBtnAgrupar.AllowFocus = False
        Me.gwBtnAgrupar.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.gwBtnAgrupar.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.gwBtnAgrupar.Appearance.ForeColor = System.Drawing.Color.White
        Me.gwBtnAgrupar.Appearance.Options.UseBackColor = True
        Me.gwBtnAgrupar.Appearance.Options.UseFont = True
        Me.gwBtnAgrupar.Appearance.Options.UseForeColor = True
        Me.gwBtnAgrupar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gwBtnAgrupar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.gwBtnAgrupar.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.AgruparPadrao32x32
        Me.gwBtnAgrupar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.gwBtnAgrupar.ImageOptions.ImageToTextIndent = 7
        Me.gwBtnAgrupar.Location = New System.Drawing.Point(603, 0)
        Me.gwBtnAgrupar.MaximumSize = New System.Drawing.Size(70, 80)
        Me.gwBtnAgrupar.MinimumSize = New System.Drawing.Size(70, 80)
        Me.gwBtnAgrupar.Name = "gwBtnAgrupar"
        Me.gwBtnAgrupar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.gwBtnAgrupar.Size = New System.Drawing.Size(70, 80)
        Me.gwBtnAgrupar.TabIndex = 14
        Me.gwBtnAgrupar.Text = "Agrupar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Ctrl+G)"
        '
        'btnBloquearCartao
        '
        Me.btnBloquearCartao.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBloquearCartao.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnBloquearCartao.Appearance.Options.UseFont = True
        Me.btnBloquearCartao.Appearance.Options.UseForeColor = True
        Me.btnBloquearCartao.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnBloquearCartao.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBloquearCartao.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.BloquearCartaoPadrao32x32
        Me.btnBloquearCartao.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnBloquearCartao.ImageOptions.ImageToTextIndent = 7
        Me.btnBloquearCartao.Location = New System.Drawing.Point(843, 2)
        Me.btnBloquearCartao.MaximumSize = New System.Drawing.Size(80, 80)
        Me.btnBloquearCartao.MinimumSize = New System.Drawing.Size(80, 80)
        Me.btnBloquearCartao.Name = "btnBloquearCartao"
        Me.btnBloquearCartao.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnBloquearCartao.Size = New System.Drawing.Size(80, 80)
        Me.btnBloquearCartao.TabIndex = 13
        Me.btnBloquearCartao.Text = "Bloqueio de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cartão" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Ctrl+Shift+A)"
        '
        'btnDesbloqueioLancamento
        '
        Me.btnDesbloqueioLancamento.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDesbloqueioLancamento.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnDesbloqueioLancamento.Appearance.Options.UseFont = True
        Me.btnDesbloqueioLancamento.Appearance.Options.UseForeColor = True
        Me.btnDesbloqueioLancamento.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnDesbloqueioLancamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDesbloqueioLancamento.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.DesbloquearLancamentoPadrao32x32
        Me.btnDesbloqueioLancamento.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnDesbloqueioLancamento.ImageOptions.ImageToTextIndent = 7
        Me.btnDesbloqueioLancamento.Location = New System.Drawing.Point(769, 2)
        Me.btnDesbloqueioLancamento.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnDesbloqueioLancamento.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnDesbloqueioLancamento.Name = "btnDesbloqueioLancamento"
        Me.btnDesbloqueioLancamento.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnDesbloqueioLancamento.Size = New System.Drawing.Size(70, 80)
        Me.btnDesbloqueioLancamento.TabIndex = 12
        Me.btnDesbloqueioLancamento.Text = "Desbloquear" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Lançamento" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Ctrl+J)"
        '
        'btnTransferencia
        '
        Me.btnTransferencia.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTransferencia.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnTransferencia.Appearance.Options.UseFont = True
        Me.btnTransferencia.Appearance.Options.UseForeColor = True
        Me.btnTransferencia.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnTransferencia.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTransferencia.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.TransferenciaPadrao32x32
        Me.btnTransferencia.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnTransferencia.ImageOptions.ImageToTextIndent = 7
        Me.btnTransferencia.Location = New System.Drawing.Point(685, 2)
        Me.btnTransferencia.MaximumSize = New System.Drawing.Size(80, 80)
        Me.btnTransferencia.MinimumSize = New System.Drawing.Size(80, 80)
        Me.btnTransferencia.Name = "btnTransferencia"
        Me.btnTransferencia.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnTransferencia.Size = New System.Drawing.Size(80, 80)
        Me.btnTransferencia.TabIndex = 11
        Me.btnTransferencia.Text = "Transferência" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F6)"
        '
        'btnDesaGrupar
        '
        Me.btnDesaGrupar.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDesaGrupar.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnDesaGrupar.Appearance.Options.UseFont = True
        Me.btnDesaGrupar.Appearance.Options.UseForeColor = True
        Me.btnDesaGrupar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnDesaGrupar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDesaGrupar.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.DesagruparPadrao32x32
        Me.btnDesaGrupar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnDesaGrupar.ImageOptions.ImageToTextIndent = 7
        Me.btnDesaGrupar.Location = New System.Drawing.Point(531, 2)
        Me.btnDesaGrupar.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnDesaGrupar.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnDesaGrupar.Name = "btnDesaGrupar"
        Me.btnDesaGrupar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnDesaGrupar.Size = New System.Drawing.Size(70, 80)
        Me.btnDesaGrupar.TabIndex = 10
        Me.btnDesaGrupar.Text = "Desagrupar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Ctrl+S)"
        '
        'btnControleDeSenha
        '
        Me.btnControleDeSenha.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnControleDeSenha.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnControleDeSenha.Appearance.Options.UseFont = True
        Me.btnControleDeSenha.Appearance.Options.UseForeColor = True
        Me.btnControleDeSenha.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnControleDeSenha.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnControleDeSenha.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.ControleDeSenha32x32
        Me.btnControleDeSenha.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnControleDeSenha.ImageOptions.ImageToTextIndent = 7
        Me.btnControleDeSenha.Location = New System.Drawing.Point(447, 2)
        Me.btnControleDeSenha.MaximumSize = New System.Drawing.Size(80, 80)
        Me.btnControleDeSenha.MinimumSize = New System.Drawing.Size(80, 80)
        Me.btnControleDeSenha.Name = "btnControleDeSenha"
        Me.btnControleDeSenha.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnControleDeSenha.Size = New System.Drawing.Size(80, 80)
        Me.btnControleDeSenha.TabIndex = 9
        Me.btnControleDeSenha.Text = "Controlar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Senha(Ctrl+I)"
        '
        'btnTrocoExtra
        '
        Me.btnTrocoExtra.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTrocoExtra.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnTrocoExtra.Appearance.Options.UseFont = True
        Me.btnTrocoExtra.Appearance.Options.UseForeColor = True
        Me.btnTrocoExtra.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnTrocoExtra.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTrocoExtra.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.TrocoExtraPadrao32x32
        Me.btnTrocoExtra.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnTrocoExtra.ImageOptions.ImageToTextIndent = 7
        Me.btnTrocoExtra.Location = New System.Drawing.Point(373, 2)
        Me.btnTrocoExtra.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnTrocoExtra.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnTrocoExtra.Name = "btnTrocoExtra"
        Me.btnTrocoExtra.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnTrocoExtra.Size = New System.Drawing.Size(70, 80)
        Me.btnTrocoExtra.TabIndex = 8
        Me.btnTrocoExtra.Text = "Troco Extra" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Ctrl+T)"
        '
        'btnPagamentoRetirada
        '
        Me.btnPagamentoRetirada.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPagamentoRetirada.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnPagamentoRetirada.Appearance.Options.UseFont = True
        Me.btnPagamentoRetirada.Appearance.Options.UseForeColor = True
        Me.btnPagamentoRetirada.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnPagamentoRetirada.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPagamentoRetirada.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.PagamentoRetiradaPadrao32x32
        Me.btnPagamentoRetirada.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnPagamentoRetirada.ImageOptions.ImageToTextIndent = 7
        Me.btnPagamentoRetirada.Location = New System.Drawing.Point(279, 2)
        Me.btnPagamentoRetirada.MaximumSize = New System.Drawing.Size(90, 80)
        Me.btnPagamentoRetirada.MinimumSize = New System.Drawing.Size(90, 80)
        Me.btnPagamentoRetirada.Name = "btnPagamentoRetirada"
        Me.btnPagamentoRetirada.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnPagamentoRetirada.Size = New System.Drawing.Size(90, 80)
        Me.btnPagamentoRetirada.TabIndex = 7
        Me.btnPagamentoRetirada.Text = "Pagamento/" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Retirada(Ctrl+W)"
        '
        'btnControleDeRepique
        '
        Me.btnControleDeRepique.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnControleDeRepique.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnControleDeRepique.Appearance.Options.UseFont = True
        Me.btnControleDeRepique.Appearance.Options.UseForeColor = True
        Me.btnControleDeRepique.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnControleDeRepique.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnControleDeRepique.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.ControleDeRepiquePadrao32x32
        Me.btnControleDeRepique.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnControleDeRepique.ImageOptions.ImageToTextIndent = 7
        Me.btnControleDeRepique.Location = New System.Drawing.Point(185, 2)
        Me.btnControleDeRepique.MaximumSize = New System.Drawing.Size(85, 80)
        Me.btnControleDeRepique.MinimumSize = New System.Drawing.Size(85, 80)
        Me.btnControleDeRepique.Name = "btnControleDeRepique"
        Me.btnControleDeRepique.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnControleDeRepique.Size = New System.Drawing.Size(85, 80)
        Me.btnControleDeRepique.TabIndex = 6
        Me.btnControleDeRepique.Text = "Controlar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Repique(Ctrl+R)"
        '
        'btnControleDePendura
        '
        Me.btnControleDePendura.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnControleDePendura.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnControleDePendura.Appearance.Options.UseFont = True
        Me.btnControleDePendura.Appearance.Options.UseForeColor = True
        Me.btnControleDePendura.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnControleDePendura.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnControleDePendura.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.PenduraPadrao32x32
        Me.btnControleDePendura.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnControleDePendura.ImageOptions.ImageToTextIndent = 7
        Me.btnControleDePendura.Location = New System.Drawing.Point(91, 2)
        Me.btnControleDePendura.MaximumSize = New System.Drawing.Size(90, 80)
        Me.btnControleDePendura.MinimumSize = New System.Drawing.Size(90, 80)
        Me.btnControleDePendura.Name = "btnControleDePendura"
        Me.btnControleDePendura.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnControleDePendura.Size = New System.Drawing.Size(90, 80)
        Me.btnControleDePendura.TabIndex = 5
        Me.btnControleDePendura.Text = "Controlar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pendura(Ctrl+P)"
        '
        'btnVisualizarCupons
        '
        Me.btnVisualizarCupons.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVisualizarCupons.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnVisualizarCupons.Appearance.Options.UseFont = True
        Me.btnVisualizarCupons.Appearance.Options.UseForeColor = True
        Me.btnVisualizarCupons.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnVisualizarCupons.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVisualizarCupons.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.VisualizarCuponsPadrao32x32
        Me.btnVisualizarCupons.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnVisualizarCupons.ImageOptions.ImageToTextIndent = 7
        Me.btnVisualizarCupons.Location = New System.Drawing.Point(10, 2)
        Me.btnVisualizarCupons.MaximumSize = New System.Drawing.Size(80, 80)
        Me.btnVisualizarCupons.MinimumSize = New System.Drawing.Size(80, 80)
        Me.btnVisualizarCupons.Name = "btnVisualizarCupons"
        Me.btnVisualizarCupons.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnVisualizarCupons.Size = New System.Drawing.Size(80, 80)
        Me.btnVisualizarCupons.TabIndex = 4
        Me.btnVisualizarCupons.Text = "Visualizar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cupom(Ctrl+C)"
        '
        'lcGrpBaseMenuOperacoes
        '
        Me.lcGrpBaseMenuOperacoes.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBaseMenuOperacoes.GroupBordersVisible = False
        Me.lcGrpBaseMenuOperacoes.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciBtnVisualizarCupons, Me.lciBtnControleDePendura, Me.lciBtnControleDeRepique, Me.lciBtnPagamentoRetirada, Me.lciBtnTrocoExtra, Me.lciBtnControlarSenha, Me.lciBtnDesagrupar, Me.lciBtnTransferencia, Me.lciBtnDesbloquearLancamento, Me.lciBtnBloquearCartao, Me.EmptySpaceItem10, Me.espacoEsquerdoOperacoes, Me.LayoutControlItem1, Me.lciBtnTransferenciaPosicaoMesa})
        Me.lcGrpBaseMenuOperacoes.Name = "Root"
        Me.lcGrpBaseMenuOperacoes.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcGrpBaseMenuOperacoes.Size = New System.Drawing.Size(1024, 80)
        Me.lcGrpBaseMenuOperacoes.TextVisible = False
        '
        'lciBtnVisualizarCupons
        '
        Me.lciBtnVisualizarCupons.Control = Me.btnVisualizarCupons
        Me.lciBtnVisualizarCupons.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciBtnVisualizarCupons.FillControlToClientArea = False
        Me.lciBtnVisualizarCupons.Location = New System.Drawing.Point(8, 0)
        Me.lciBtnVisualizarCupons.MaxSize = New System.Drawing.Size(81, 80)
        Me.lciBtnVisualizarCupons.MinSize = New System.Drawing.Size(81, 80)
        Me.lciBtnVisualizarCupons.Name = "lciBtnVisualizarCupons"
        Me.lciBtnVisualizarCupons.Size = New System.Drawing.Size(81, 80)
        Me.lciBtnVisualizarCupons.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnVisualizarCupons.Tag = "btn"
        Me.lciBtnVisualizarCupons.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnVisualizarCupons.TextVisible = False
        '
        'lciBtnControleDePendura
        '
        Me.lciBtnControleDePendura.Control = Me.btnControleDePendura
        Me.lciBtnControleDePendura.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciBtnControleDePendura.FillControlToClientArea = False
        Me.lciBtnControleDePendura.Location = New System.Drawing.Point(89, 0)
        Me.lciBtnControleDePendura.MaxSize = New System.Drawing.Size(94, 80)

    End Sub

End Class
