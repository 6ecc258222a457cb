Partial Class frm_delivery
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        '
        'btnConsultarProdutos
        '
        Me.btnConsultarProdutos.Appearance.Options.UseFont = True
        Me.btnConsultarProdutos.Appearance.Options.UseForeColor = True
        Me.btnConsultarProdutos.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnConsultarProdutos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConsultarProdutos.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.ConsutarProdutosPadrao32x32
        Me.btnConsultarProdutos.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnConsultarProdutos.ImageOptions.ImageToTextIndent = 7
        Me.btnConsultarProdutos.Location = New System.Drawing.Point(471, 2)
        Me.btnConsultarProdutos.Name = "btnConsultarProdutos"
        Me.btnConsultarProdutos.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnConsultarProdutos.Size = New System.Drawing.Size(76, 76)
        Me.btnConsultarProdutos.TabIndex = 10
        Me.btnConsultarProdutos.Text = "Consultar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Produtos(F12)"
        '
        'btnPedidos
        '
        Me.btnPedidos.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPedidos.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnPedidos.Appearance.Options.UseFont = True
        Me.btnPedidos.Appearance.Options.UseForeColor = True
        Me.btnPedidos.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnPedidos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPedidos.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.PedidoPadrao32x32
        Me.btnPedidos.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnPedidos.ImageOptions.ImageToTextIndent = 7
        Me.btnPedidos.Location = New System.Drawing.Point(401, 2)
        Me.btnPedidos.Name = "btnPedidos"
        Me.btnPedidos.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnPedidos.Size = New System.Drawing.Size(66, 76)
        Me.btnPedidos.TabIndex = 9
        Me.btnPedidos.Text = "Pedidos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        '
        'btnCancelarUltimo
        '
        Me.btnCancelarUltimo.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelarUltimo.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnCancelarUltimo.Appearance.Options.UseFont = True
        Me.btnCancelarUltimo.Appearance.Options.UseForeColor = True
        Me.btnCancelarUltimo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnCancelarUltimo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancelarUltimo.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.RemoverUltimoPadrao32x32
        Me.btnCancelarUltimo.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnCancelarUltimo.ImageOptions.ImageToTextIndent = 7
        Me.btnCancelarUltimo.Location = New System.Drawing.Point(311, 2)
        Me.btnCancelarUltimo.Name = "btnCancelarUltimo"
        Me.btnCancelarUltimo.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnCancelarUltimo.Size = New System.Drawing.Size(86, 76)
        Me.btnCancelarUltimo.TabIndex = 8
        Me.btnCancelarUltimo.Text = "Cancelar Ultimo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(-)"
        '
        'btnDisconto
        '
        Me.btnDisconto.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDisconto.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnDisconto.Appearance.Options.UseFont = True
        Me.btnDisconto.Appearance.Options.UseForeColor = True
        Me.btnDisconto.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnDisconto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDisconto.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.descontoPadrao32x32
        Me.btnDisconto.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnDisconto.ImageOptions.ImageToTextIndent = 7
        Me.btnDisconto.Location = New System.Drawing.Point(241, 2)
        Me.btnDisconto.Name = "btnDisconto"
        Me.btnDisconto.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnDisconto.Size = New System.Drawing.Size(66, 76)
        Me.btnDisconto.TabIndex = 7
        Me.btnDisconto.Text = "Desconto" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F4)"
        '
        'btnExpedicao
        '
        Me.btnExpedicao.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExpedicao.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnExpedicao.Appearance.Options.UseFont = True
        Me.btnExpedicao.Appearance.Options.UseForeColor = True
        Me.btnExpedicao.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnExpedicao.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExpedicao.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.ExpedicaoPadrao32x32
        Me.btnExpedicao.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnExpedicao.ImageOptions.ImageToTextIndent = 7
        Me.btnExpedicao.Location = New System.Drawing.Point(171, 2)
        Me.btnExpedicao.Name = "btnExpedicao"
        Me.btnExpedicao.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnExpedicao.Size = New System.Drawing.Size(66, 76)
        Me.btnExpedicao.TabIndex = 6
        Me.btnExpedicao.Text = "Expedição" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F8)"
        '
        'btnFinalizarPedido
        '
        Me.btnFinalizarPedido.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFinalizarPedido.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnFinalizarPedido.Appearance.Options.UseFont = True
        Me.btnFinalizarPedido.Appearance.Options.UseForeColor = True
        Me.btnFinalizarPedido.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnFinalizarPedido.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFinalizarPedido.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.finalizaPadrao32x32
        Me.btnFinalizarPedido.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnFinalizarPedido.ImageOptions.ImageToTextIndent = 7
        Me.btnFinalizarPedido.Location = New System.Drawing.Point(81, 2)
        Me.btnFinalizarPedido.Name = "btnFinalizarPedido"
        Me.btnFinalizarPedido.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnFinalizarPedido.Size = New System.Drawing.Size(86, 76)
        Me.btnFinalizarPedido.TabIndex = 5
        Me.btnFinalizarPedido.Text = "Finalizar Pedido" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        '
        'btnNovaVenda
        '
        Me.btnNovaVenda.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNovaVenda.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnNovaVenda.Appearance.Options.UseFont = True
        Me.btnNovaVenda.Appearance.Options.UseForeColor = True
        Me.btnNovaVenda.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnNovaVenda.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNovaVenda.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.novoPadrao32x32
        Me.btnNovaVenda.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnNovaVenda.ImageOptions.ImageToTextIndent = 7
        Me.btnNovaVenda.Location = New System.Drawing.Point(11, 2)
        Me.btnNovaVenda.Name = "btnNovaVenda"
        Me.btnNovaVenda.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnNovaVenda.Size = New System.Drawing.Size(66, 76)
        Me.btnNovaVenda.TabIndex = 4
        Me.btnNovaVenda.Text = "Nova Venda" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        '
        'lcBaseGrpMenuOperacoes
        '
        Me.lcBaseGrpMenuOperacoes.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcBaseGrpMenuOperacoes.GroupBordersVisible = False
        Me.lcBaseGrpMenuOperacoes.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciBtnNovaVenda, Me.lciBtnFinalizarPedido, Me.lciBtnExpedicao, Me.lciBtnDisconto, Me.lciBtnCancelarUltimo, Me.lciBtnPedidos, Me.lciBtnConsultarProdutos, Me.lciBtnObservacoes, Me.lciBtnReceber, Me.lciBtnAdicionarCliente, Me.lciBtnPendura, Me.lciBtnPizza, Me.espacoEsqueroOperacoes, Me.EmptySpaceItem8, Me.lciBtnEditarCliente})
        Me.lcBaseGrpMenuOperacoes.Name = "Root"
        Me.lcBaseGrpMenuOperacoes.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcBaseGrpMenuOperacoes.Size = New System.Drawing.Size(1130, 80)
        Me.lcBaseGrpMenuOperacoes.TextVisible = False
        '
        'lciBtnNovaVenda
        '
        Me.lciBtnNovaVenda.Control = Me.btnNovaVenda
        Me.lciBtnNovaVenda.Location = New System.Drawing.Point(9, 0)
        Me.lciBtnNovaVenda.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnNovaVenda.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnNovaVenda.Name = "lciBtnNovaVenda"
        Me.lciBtnNovaVenda.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnNovaVenda.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnNovaVenda.Tag = "btn"
        Me.lciBtnNovaVenda.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnNovaVenda.TextVisible = False
        '
        'lciBtnFinalizarPedido
        '
        Me.lciBtnFinalizarPedido.Control = Me.btnFinalizarPedido
        Me.lciBtnFinalizarPedido.Location = New System.Drawing.Point(79, 0)
        Me.lciBtnFinalizarPedido.MaxSize = New System.Drawing.Size(90, 80)
        Me.lciBtnFinalizarPedido.MinSize = New System.Drawing.Size(90, 80)
        Me.lciBtnFinalizarPedido.Name = "lciBtnFinalizarPedido"
        Me.lciBtnFinalizarPedido.Size = New System.Drawing.Size(90, 80)
        Me.lciBtnFinalizarPedido.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnFinalizarPedido.Tag = "btn"
        Me.lciBtnFinalizarPedido.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnFinalizarPedido.TextVisible = False
        '
        'lciBtnExpedicao
        '
        Me.lciBtnExpedicao.Control = Me.btnExpedicao
        Me.lciBtnExpedicao.Location = New System.Drawing.Point(169, 0)
        Me.lciBtnExpedicao.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnExpedicao.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnExpedicao.Name = "lciBtnExpedicao"
        Me.lciBtnExpedicao.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnExpedicao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnExpedicao.Tag = "btn"
        Me.lciBtnExpedicao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnExpedicao.TextVisible = False
        '
        'lciBtnDisconto
        '
        Me.lciBtnDisconto.Control = Me.btnDisconto
        Me.lciBtnDisconto.Location = New System.Drawing.Point(239, 0)
        Me.lciBtnDisconto.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnDisconto.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnDisconto.Name = "lciBtnDisconto"
        Me.lciBtnDisconto.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnDisconto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnDisconto.Tag = "btn"
        Me.lciBtnDisconto.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnDisconto.TextVisible = False
        '
        'lciBtnCancelarUltimo
        '
        Me.lciBtnCancelarUltimo.Control = Me.btnCancelarUltimo
        Me.lciBtnCancelarUltimo.Location = New System.Drawing.Point(309, 0)
        Me.lciBtnCancelarUltimo.MaxSize = New System.Drawing.Size(90, 80)
        Me.lciBtnCancelarUltimo.MinSize = New System.Drawing.Size(90, 80)
        Me.lciBtnCancelarUltimo.Name = "lciBtnCancelarUltimo"
        Me.lciBtnCancelarUltimo.Size = New System.Drawing.Size(90, 80)
        Me.lciBtnCancelarUltimo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnCancelarUltimo.Tag = "btn"
        Me.lciBtnCancelarUltimo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnCancelarUltimo.TextVisible = False
        '
        'lciBtnPedidos
        '
        Me.lciBtnPedidos.Control = Me.btnPedidos
        Me.lciBtnPedidos.Location = New System.Drawing.Point(399, 0)
        Me.lciBtnPedidos.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnPedidos.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnPedidos.Name = "lciBtnPedidos"
        Me.lciBtnPedidos.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnPedidos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnPedidos.Tag = "btn"
        Me.lciBtnPedidos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnPedidos.TextVisible = False
        '
        'lciBtnConsultarProdutos
        '
        Me.lciBtnConsultarProdutos.Control = Me.btnConsultarProdutos
        Me.lciBtnConsultarProdutos.Location = New System.Drawing.Point(469, 0)
        Me.lciBtnConsultarProdutos.MaxSize = New System.Drawing.Size(80, 80)
        Me.lciBtnConsultarProdutos.MinSize = New System.Drawing.Size(80, 80)
        Me.lciBtnConsultarProdutos.Name = "lciBtnConsultarProdutos"
        Me.lciBtnConsultarProdutos.Size = New System.Drawing.Size(80, 80)
        Me.lciBtnConsultarProdutos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnConsultarProdutos.Tag = "btn"
        Me.lciBtnConsultarProdutos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnConsultarProdutos.TextVisible = False
        '
        'lciBtnObservacoes
        '
        Me.lciBtnObservacoes.Control = Me.btnObservacoes
        Me.lciBtnObservacoes.Location = New System.Drawing.Point(549, 0)
        Me.lciBtnObservacoes.MaxSize = New System.Drawing.Size(80, 80)
        Me.lciBtnObservacoes.MinSize = New System.Drawing.Size(80, 80)
        Me.lciBtnObservacoes.Name = "lciBtnObservacoes"
        Me.lciBtnObservacoes.Size = New System.Drawing.Size(80, 80)
        Me.lciBtnObservacoes.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnObservacoes.Tag = "btn"
        Me.lciBtnObservacoes.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnObservacoes.TextVisible = False
        '
        'lciBtnReceber
        '
        Me.lciBtnReceber.Control = Me.btnReceber
        Me.lciBtnReceber.Location = New System.Drawing.Point(629, 0)
        Me.lciBtnReceber.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnReceber.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnReceber.Name = "lciBtnReceber"
        Me.lciBtnReceber.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnReceber.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnReceber.Tag = "btn"
        Me.lciBtnReceber.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnReceber.TextVisible = False
        '
        'lciBtnAdicionarCliente
        '
        Me.lciBtnAdicionarCliente.Control = Me.btnAdicionarCliente
        Me.lciBtnAdicionarCliente.Location = New System.Drawing.Point(699, 0)
        Me.lciBtnAdicionarCliente.MaxSize = New System.Drawing.Size(93, 80)
        Me.lciBtnAdicionarCliente.MinSize = New System.Drawing.Size(93, 80)
        Me.lciBtnAdicionarCliente.Name = "lciBtnAdicionarCliente"
        Me.lciBtnAdicionarCliente.Size = New System.Drawing.Size(93, 80)
        Me.lciBtnAdicionarCliente.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnAdicionarCliente.Tag = "btn"
        Me.lciBtnAdicionarCliente.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnAdicionarCliente.TextVisible = False
        '
        'lciBtnPendura
        '
        Me.lciBtnPendura.Control = Me.btnPendura
        Me.lciBtnPendura.Location = New System.Drawing.Point(858, 0)
        Me.lciBtnPendura.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnPendura.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnPendura.Name = "lciBtnPendura"
        Me.lciBtnPendura.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnPendura.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnPendura.Tag = "btn"
        Me.lciBtnPendura.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnPendura.TextVisible = False
        '
        'lciBtnPizza
        '
        Me.lciBtnPizza.Control = Me.btnPizza
        Me.lciBtnPizza.Location = New System.Drawing.Point(928, 0)
        Me.lciBtnPizza.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnPizza.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnPizza.Name = "lciBtnPizza"
        Me.lciBtnPizza.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnPizza.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnPizza.Tag = "btn"
        Me.lciBtnPizza.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnPizza.TextVisible = False
        '
        'espacoEsqueroOperacoes
        '
        Me.espacoEsqueroOperacoes.AllowHotTrack = False
        Me.espacoEsqueroOperacoes.Location = New System.Drawing.Point(0, 0)
        Me.espacoEsqueroOperacoes.MinSize = New System.Drawing.Size(1, 24)
        Me.espacoEsqueroOperacoes.Name = "espacoEsqueroOperacoes"
        Me.espacoEsqueroOperacoes.Size = New System.Drawing.Size(9, 80)
        Me.espacoEsqueroOperacoes.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.espacoEsqueroOperacoes.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(998, 0)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(1, 24)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(132, 80)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciBtnEditarCliente
        '
        Me.lciBtnEditarCliente.Control = Me.btnEditarCliente
        Me.lciBtnEditarCliente.Location = New System.Drawing.Point(792, 0)
        Me.lciBtnEditarCliente.MaxSize = New System.Drawing.Size(66, 76)
        Me.lciBtnEditarCliente.MinSize = New System.Drawing.Size(66, 76)
        Me.lciBtnEditarCliente.Name = "lciBtnEditarCliente"
        Me.lciBtnEditarCliente.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnEditarCliente.Size = New System.Drawing.Size(66, 80)
        Me.lciBtnEditarCliente.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnEditarCliente.Tag = "btn"
        Me.lciBtnEditarCliente.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnEditarCliente.TextVisible = False
        '
        'nvpCaixa
        '
        Me.nvpCaixa.Caption = "nvpCaixa"
        Me.nvpCaixa.Controls.Add(Me.lcBaseNvpCaixa)
        Me.nvpCaixa.Name = "nvpCaixa"
        Me.nvpCaixa.Size = New System.Drawing.Size(1130, 80)
        '
        'lcBaseNvpCaixa
        '
        Me.lcBaseNvpCaixa.AllowCustomization = False
        Me.lcBaseNvpCaixa.Controls.Add(Me.btnResumoDeMovimento)
        Me.lcBaseNvpCaixa.Controls.Add(Me.btnAlterarQtd)
        Me.lcBaseNvpCaixa.Controls.Add(Me.btnSelecaoDeModulos)
        Me.lcBaseNvpCaixa.Controls.Add(Me.btnComissoes)
        Me.lcBaseNvpCaixa.Controls.Add(Me.btnCalculadora)
        Me.lcBaseNvpCaixa.Controls.Add(Me.BtnReimprimirFechamento)
        Me.lcBaseNvpCaixa.Controls.Add(Me.btnControlarRepique)
        Me.lcBaseNvpCaixa.Controls.Add(Me.btnPagamentoRetirada)
        Me.lcBaseNvpCaixa.Controls.Add(Me.btnFecharCaixa)
        Me.lcBaseNvpCaixa.Controls.Add(Me.BtnZerarNumeroControle)
        Me.lcBaseNvpCaixa.Controls.Add(Me.btnTrocoExtra)
        Me.lcBaseNvpCaixa.Controls.Add(Me.btnVisualizarCupons)
        Me.lcBaseNvpCaixa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBaseNvpCaixa.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseNvpCaixa.Name = "lcBaseNvpCaixa"
        Me.lcBaseNvpCaixa.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(157, 276, 650, 400)
        Me.lcBaseNvpCaixa.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseNvpCaixa.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseNvpCaixa.Root = Me.lcBaseGrpNvpCaixa
        Me.lcBaseNvpCaixa.Size = New System.Drawing.Size(1130, 80)
        Me.lcBaseNvpCaixa.TabIndex = 0
        Me.lcBaseNvpCaixa.Text = "LayoutControl1"
        '
        'btnResumoDeMovimento
        '
        Me.btnResumoDeMovimento.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnResumoDeMovimento.Appearance.Options.UseForeColor = True
        Me.btnResumoDeMovimento.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnResumoDeMovimento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnResumoDeMovimento.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.ResumoDeMovimentoPadrao32x32
        Me.btnResumoDeMovimento.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnResumoDeMovimento.Location = New System.Drawing.Point(17, 0)
        Me.btnResumoDeMovimento.Name = "btnResumoDeMovimento"
        Me.btnResumoDeMovimento.Size = New System.Drawing.Size(70, 80)
        Me.btnResumoDeMovimento.TabIndex = 16
        Me.btnResumoDeMovimento.Text = "Resumo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Movimento" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(CTRL + D)"
        '
        'btnAlterarQtd
        '
        Me.btnAlterarQtd.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnAlterarQtd.Appearance.Options.UseForeColor = True
        Me.btnAlterarQtd.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnAlterarQtd.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.AdicionarPadrao32x32
        Me.btnAlterarQtd.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnAlterarQtd.Location = New System.Drawing.Point(937, 0)
        Me.btnAlterarQtd.Name = "btnAlterarQtd"
        Me.btnAlterarQtd.Size = New System.Drawing.Size(70, 80)
        Me.btnAlterarQtd.TabIndex = 15
        Me.btnAlterarQtd.Text = "Alterar Qtd" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "( . )"
        '
        'btnSelecaoDeModulos
        '
        Me.btnSelecaoDeModulos.AllowFocus = False
        Me.btnSelecaoDeModulos.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnSelecaoDeModulos.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnSelecaoDeModulos.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnSelecaoDeModulos.Appearance.Options.UseBackColor = True
        Me.btnSelecaoDeModulos.Appearance.Options.UseFont = True
        Me.btnSelecaoDeModulos.Appearance.Options.UseForeColor = True
        Me.btnSelecaoDeModulos.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnSelecaoDeModulos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelecaoDeModulos.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.SelecaoModuloPadraoBranco32x32
        Me.btnSelecaoDeModulos.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnSelecaoDeModulos.ImageOptions.ImageToTextIndent = 7
        Me.btnSelecaoDeModulos.Location = New System.Drawing.Point(827, 0)
        Me.btnSelecaoDeModulos.MaximumSize = New System.Drawing.Size(110, 80)
        Me.btnSelecaoDeModulos.MinimumSize = New System.Drawing.Size(110, 80)
        Me.btnSelecaoDeModulos.Name = "btnSelecaoDeModulos"
        Me.btnSelecaoDeModulos.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnSelecaoDeModulos.Size = New System.Drawing.Size(110, 80)
        Me.btnSelecaoDeModulos.TabIndex = 14
        Me.btnSelecaoDeModulos.Text = "Seleção de Módulos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Ctrl + M)"
        '
        'btnComissoes
        '
        Me.btnComissoes.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnComissoes.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnComissoes.Appearance.Options.UseFont = True
        Me.btnComissoes.Appearance.Options.UseForeColor = True
        Me.btnComissoes.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnComissoes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnComissoes.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.ResumoDeComissaoPadrao32x32
        Me.btnComissoes.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnComissoes.ImageOptions.ImageToTextIndent = 7
        Me.btnComissoes.Location = New System.Drawing.Point(759, 2)
        Me.btnComissoes.Name = "btnComissoes"
        Me.btnComissoes.Size = New System.Drawing.Size(66, 76)
        Me.btnComissoes.TabIndex = 13
        Me.btnComissoes.Text = "Comissões" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Ctrl+Z)"
        '
        'btnCalculadora
        '
        Me.btnCalculadora.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCalculadora.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnCalculadora.Appearance.Options.UseFont = True
        Me.btnCalculadora.Appearance.Options.UseForeColor = True
        Me.btnCalculadora.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnCalculadora.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCalculadora.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.CalculadoraPadrao32x32
        Me.btnCalculadora.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnCalculadora.ImageOptions.ImageToTextIndent = 7
        Me.btnCalculadora.Location = New System.Drawing.Point(679, 2)
        Me.btnCalculadora.Name = "btnCalculadora"
        Me.btnCalculadora.Size = New System.Drawing.Size(76, 76)
        Me.btnCalculadora.TabIndex = 12
        Me.btnCalculadora.Text = "Calculadora" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Ctrl+A)"
        '
        'BtnReimprimirFechamento
        '
        Me.BtnReimprimirFechamento.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReimprimirFechamento.Appearance.ForeColor = System.Drawing.Color.White
        Me.BtnReimprimirFechamento.Appearance.Options.UseFont = True
        Me.BtnReimprimirFechamento.Appearance.Options.UseForeColor = True
        Me.BtnReimprimirFechamento.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BtnReimprimirFechamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnReimprimirFechamento.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.ReimprimirFechamentoPadrao32x32
        Me.BtnReimprimirFechamento.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.BtnReimprimirFechamento.ImageOptions.ImageToTextIndent = 7
        Me.BtnReimprimirFechamento.Location = New System.Drawing.Point(569, 2)
        Me.BtnReimprimirFechamento.Name = "BtnReimprimirFechamento"
        Me.BtnReimprimirFechamento.Size = New System.Drawing.Size(106, 76)
        Me.BtnReimprimirFechamento.TabIndex = 11
        Me.BtnReimprimirFechamento.Text = "Reimprimir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Fechamento(Ctrl+U)"
        '
        'btnControlarRepique
        '
        Me.btnControlarRepique.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnControlarRepique.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnControlarRepique.Appearance.Options.UseFont = True
        Me.btnControlarRepique.Appearance.Options.UseForeColor = True
        Me.btnControlarRepique.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnControlarRepique.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnControlarRepique.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.ControleDeRepiquePadrao32x32
        Me.btnControlarRepique.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnControlarRepique.ImageOptions.ImageToTextIndent = 7
        Me.btnControlarRepique.Location = New System.Drawing.Point(479, 2)
        Me.btnControlarRepique.Name = "btnControlarRepique"
        Me.btnControlarRepique.Size = New System.Drawing.Size(86, 76)
        Me.btnControlarRepique.TabIndex = 10
        Me.btnControlarRepique.Text = "Controlar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Repique(Ctrl+R)"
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
        Me.btnPagamentoRetirada.Location = New System.Drawing.Point(389, 2)
        Me.btnPagamentoRetirada.Name = "btnPagamentoRetirada"
        Me.btnPagamentoRetirada.Size = New System.Drawing.Size(86, 76)
        Me.btnPagamentoRetirada.TabIndex = 9
        Me.btnPagamentoRetirada.Text = "Pagamento /" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Retirada(Ctrl+W)"
        '
        'btnFecharCaixa
        '
        Me.btnFecharCaixa.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFecharCaixa.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnFecharCaixa.Appearance.Options.UseFont = True
        Me.btnFecharCaixa.Appearance.Options.UseForeColor = True
        Me.btnFecharCaixa.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnFecharCaixa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFecharCaixa.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.CaixaPadrao32x32
        Me.btnFecharCaixa.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnFecharCaixa.ImageOptions.ImageToTextIndent = 7
        Me.btnFecharCaixa.Location = New System.Drawing.Point(319, 2)
        Me.btnFecharCaixa.Name = "btnFecharCaixa"
        Me.btnFecharCaixa.Size = New System.Drawing.Size(66, 76)
        Me.btnFecharCaixa.TabIndex = 8
        Me.btnFecharCaixa.Text = "Fechar Caixa" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Ctrl+F)"
        '
        'BtnZerarNumeroControle
        '
        Me.BtnZerarNumeroControle.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnZerarNumeroControle.Appearance.ForeColor = System.Drawing.Color.White
        Me.BtnZerarNumeroControle.Appearance.Options.UseFont = True
        Me.BtnZerarNumeroControle.Appearance.Options.UseForeColor = True
        Me.BtnZerarNumeroControle.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BtnZerarNumeroControle.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnZerarNumeroControle.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.ZerarSenhaBalcaoPadrao32x32
        Me.BtnZerarNumeroControle.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.BtnZerarNumeroControle.ImageOptions.ImageToTextIndent = 7
        Me.BtnZerarNumeroControle.Location = New System.Drawing.Point(239, 2)
        Me.BtnZerarNumeroControle.Name = "BtnZerarNumeroControle"
        Me.BtnZerarNumeroControle.Size = New System.Drawing.Size(76, 76)
        Me.BtnZerarNumeroControle.TabIndex = 7
        Me.BtnZerarNumeroControle.Text = "Zerar Controle" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Ctrl+O)"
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
        Me.btnTrocoExtra.Location = New System.Drawing.Point(169, 2)
        Me.btnTrocoExtra.Name = "btnTrocoExtra"
        Me.btnTrocoExtra.Size = New System.Drawing.Size(66, 76)
        Me.btnTrocoExtra.TabIndex = 6
        Me.btnTrocoExtra.Text = "Troco Extra" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Ctrl+T)"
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
        Me.btnVisualizarCupons.Location = New System.Drawing.Point(89, 2)
        Me.btnVisualizarCupons.Name = "btnVisualizarCupons"
        Me.btnVisualizarCupons.Size = New System.Drawing.Size(76, 76)
        Me.btnVisualizarCupons.TabIndex = 5
        Me.btnVisualizarCupons.Text = "Visualizar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cupom(Ctrl+C)"
        '
        'lcBaseGrpNvpCaixa
        '
        Me.lcBaseGrpNvpCaixa.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcBaseGrpNvpCaixa.GroupBordersVisible = False
        Me.lcBaseGrpNvpCaixa.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciBtnVisualizarCupons, Me.lciBtnTrocoExtra, Me.lciBtnZerarNumeroControle, Me.lciBtnFecharCaixa, Me.lciBtnPagamentoRetirada, Me.lciBtnControlarRepique, Me.lciBtnReimprimirFechamento, Me.lciBtnCalculadora, Me.lciBtnComissoes, Me.EmptySpaceItem7, Me.espacoEsquerdoCaixa, Me.lciBtnSelecaoModulo, Me.LayoutControlItem2, Me.lciBtnResumoMovimento})
        Me.lcBaseGrpNvpCaixa.Name = "Root"
        Me.lcBaseGrpNvpCaixa.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcBaseGrpNvpCaixa.Size = New System.Drawing.Size(1130, 80)
        Me.lcBaseGrpNvpCaixa.TextVisible = False
        '
        'lciBtnVisualizarCupons
        '
        Me.lciBtnVisualizarCupons.Control = Me.btnVisualizarCupons
        Me.lciBtnVisualizarCupons.Location = New System.Drawing.Point(87, 0)
        Me.lciBtnVisualizarCupons.MaxSize = New System.Drawing.Size(80, 80)
        Me.lciBtnVisualizarCupons.MinSize = New System.Drawing.Size(80, 80)
        Me.lciBtnVisualizarCupons.Name = "lciBtnVisualizarCupons"
        Me.lciBtnVisualizarCupons.Size = New System.Drawing.Size(80, 80)
        Me.lciBtnVisualizarCupons.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnVisualizarCupons.Tag = "btn"
        Me.lciBtnVisualizarCupons.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnVisualizarCupons.TextVisible = False
        '
        'lciBtnTrocoExtra
        '
        Me.lciBtnTrocoExtra.Control = Me.btnTrocoExtra
        Me.lciBtnTrocoExtra.Location = New System.Drawing.Point(167, 0)
        Me.lciBtnTrocoExtra.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnTrocoExtra.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnTrocoExtra.Name = "lciBtnTrocoExtra"
        Me.lciBtnTrocoExtra.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnTrocoExtra.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnTrocoExtra.Tag = "btn"
        Me.lciBtnTrocoExtra.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnTrocoExtra.TextVisible = False
        '
        'lciBtnZerarNumeroControle
        '
        Me.lciBtnZerarNumeroControle.Control = Me.BtnZerarNumeroControle
        Me.lciBtnZerarNumeroControle.Location = New System.Drawing.Point(237, 0)
        Me.lciBtnZerarNumeroControle.MaxSize = New System.Drawing.Size(80, 80)
        Me.lciBtnZerarNumeroControle.MinSize = New System.Drawing.Size(80, 80)
        Me.lciBtnZerarNumeroControle.Name = "lciBtnZerarNumeroControle"
        Me.lciBtnZerarNumeroControle.Size = New System.Drawing.Size(80, 80)
        Me.lciBtnZerarNumeroControle.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnZerarNumeroControle.Tag = "btn"
        Me.lciBtnZerarNumeroControle.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnZerarNumeroControle.TextVisible = False
        '
        'lciBtnFecharCaixa
        '
        Me.lciBtnFecharCaixa.Control = Me.btnFecharCaixa
        Me.lciBtnFecharCaixa.Location = New System.Drawing.Point(317, 0)
        Me.lciBtnFecharCaixa.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnFecharCaixa.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnFecharCaixa.Name = "lciBtnFecharCaixa"
        Me.lciBtnFecharCaixa.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnFecharCaixa.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnFecharCaixa.Tag = "btn"
        Me.lciBtnFecharCaixa.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnFecharCaixa.TextVisible = False
        '
        'lciBtnPagamentoRetirada
        '
        Me.lciBtnPagamentoRetirada.Control = Me.btnPagamentoRetirada
        Me.lciBtnPagamentoRetirada.Location = New System.Drawing.Point(387, 0)
        Me.lciBtnPagamentoRetirada.MaxSize = New System.Drawing.Size(90, 80)
        Me.lciBtnPagamentoRetirada.MinSize = New System.Drawing.Size(90, 80)
        Me.lciBtnPagamentoRetirada.Name = "lciBtnPagamentoRetirada"
        Me.lciBtnPagamentoRetirada.Size = New System.Drawing.Size(90, 80)
        Me.lciBtnPagamentoRetirada.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnPagamentoRetirada.Tag = "btn"
        Me.lciBtnPagamentoRetirada.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnPagamentoRetirada.TextVisible = False
        '
        'lciBtnControlarRepique
        '
        Me.lciBtnControlarRepique.Control = Me.btnControlarRepique
        Me.lciBtnControlarRepique.Location = New System.Drawing.Point(477, 0)
        Me.lciBtnControlarRepique.MaxSize = New System.Drawing.Size(90, 80)
        Me.lciBtnControlarRepique.MinSize = New System.Drawing.Size(90, 80)
        Me.lciBtnControlarRepique.Name = "lciBtnControlarRepique"
        Me.lciBtnControlarRepique.Size = New System.Drawing.Size(90, 80)
        Me.lciBtnControlarRepique.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnControlarRepique.Tag = "btn"
        Me.lciBtnControlarRepique.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnControlarRepique.TextVisible = False
        '
        'lciBtnReimprimirFechamento
        '
        Me.lciBtnReimprimirFechamento.Control = Me.BtnReimprimirFechamento
        Me.lciBtnReimprimirFechamento.Location = New System.Drawing.Point(567, 0)
        Me.lciBtnReimprimirFechamento.MaxSize = New System.Drawing.Size(110, 80)
        Me.lciBtnReimprimirFechamento.MinSize = New System.Drawing.Size(110, 80)
        Me.lciBtnReimprimirFechamento.Name = "lciBtnReimprimirFechamento"
        Me.lciBtnReimprimirFechamento.Size = New System.Drawing.Size(110, 80)
        Me.lciBtnReimprimirFechamento.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnReimprimirFechamento.Tag = "btn"
        Me.lciBtnReimprimirFechamento.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnReimprimirFechamento.TextVisible = False
        '
        'lciBtnCalculadora
        '
        Me.lciBtnCalculadora.Control = Me.btnCalculadora
        Me.lciBtnCalculadora.Location = New System.Drawing.Point(677, 0)
        Me.lciBtnCalculadora.MaxSize = New System.Drawing.Size(80, 80)
        Me.lciBtnCalculadora.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnCalculadora.Name = "lciBtnCalculadora"
        Me.lciBtnCalculadora.Size = New System.Drawing.Size(80, 80)
        Me.lciBtnCalculadora.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnCalculadora.Tag = "btn"
    End Sub

End Class
