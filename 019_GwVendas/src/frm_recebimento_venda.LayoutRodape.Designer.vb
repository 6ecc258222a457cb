Partial Class frm_recebimento_venda
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()

        '
        'btnRecebimento
        '
        Me.btnRecebimento.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnRecebimento.ImageOptions.Image = My.Resources.Resources.RecebimentoPadrao
        Me.btnRecebimento.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnRecebimento.Location = New System.Drawing.Point(174, 0)
        Me.btnRecebimento.Margin = New System.Windows.Forms.Padding(0)
        Me.btnRecebimento.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnRecebimento.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnRecebimento.Name = "btnRecebimento"
        Me.btnRecebimento.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnRecebimento.Size = New System.Drawing.Size(70, 80)
        Me.btnRecebimento.TabIndex = 5
        Me.btnRecebimento.Text = "Recebimento" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F9)"
        '
        'btnNovaVenda
        '
        Me.btnNovaVenda.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnNovaVenda.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNovaVenda.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnNovaVenda.Appearance.Options.UseBackColor = True
        Me.btnNovaVenda.Appearance.Options.UseFont = True
        Me.btnNovaVenda.Appearance.Options.UseForeColor = True
        Me.btnNovaVenda.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnNovaVenda.Enabled = False
        Me.btnNovaVenda.ImageOptions.Image = My.Resources.Resources.novoPadrao32x32
        Me.btnNovaVenda.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnNovaVenda.Location = New System.Drawing.Point(104, 0)
        Me.btnNovaVenda.Margin = New System.Windows.Forms.Padding(0)
        Me.btnNovaVenda.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnNovaVenda.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnNovaVenda.Name = "btnNovaVenda"
        Me.btnNovaVenda.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnNovaVenda.Size = New System.Drawing.Size(70, 80)
        Me.btnNovaVenda.TabIndex = 4
        Me.btnNovaVenda.Text = "Novo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        '
        'btnReceberFidelidade
        '
        Me.btnReceberFidelidade.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnReceberFidelidade.Appearance.Options.UseForeColor = True
        Me.btnReceberFidelidade.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnReceberFidelidade.ImageOptions.Image = My.Resources.Resources.PagamentoRetiradaPadrao32x32
        Me.btnReceberFidelidade.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnReceberFidelidade.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnReceberFidelidade.Location = New System.Drawing.Point(339, 0)
        Me.btnReceberFidelidade.Name = "btnReceberFidelidade"
        Me.btnReceberFidelidade.Size = New System.Drawing.Size(84, 80)
        Me.btnReceberFidelidade.TabIndex = 12
        Me.btnReceberFidelidade.Text = "Receber" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Fidelidade (F11)"
        Me.btnReceberFidelidade.Visible = False
        '
        'btnEstacionamento
        '
        Me.btnEstacionamento.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEstacionamento.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnEstacionamento.Appearance.Options.UseFont = True
        Me.btnEstacionamento.Appearance.Options.UseForeColor = True
        Me.btnEstacionamento.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnEstacionamento.ImageOptions.Image = My.Resources.Resources.Parking
        Me.btnEstacionamento.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnEstacionamento.Location = New System.Drawing.Point(815, 2)
        Me.btnEstacionamento.Margin = New System.Windows.Forms.Padding(0)
        Me.btnEstacionamento.Name = "btnEstacionamento"
        Me.btnEstacionamento.Size = New System.Drawing.Size(87, 76)
        Me.btnEstacionamento.TabIndex = 13
        Me.btnEstacionamento.Text = "Estacionamento" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F12)"
        '
        'lcBaseGrpRodape
        '
        Me.lcBaseGrpRodape.AppearanceGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lcBaseGrpRodape.AppearanceGroup.Options.UseBackColor = True
        Me.lcBaseGrpRodape.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcBaseGrpRodape.GroupBordersVisible = False
        Me.lcBaseGrpRodape.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciBtnNovo, Me.lciBtnRecebimento, Me.lciBtnDesconto, Me.lciBtnContadorMoeda, Me.lciBtnAdicionarCliente, Me.lciBtnCalculadora, Me.espacoBtnRodapeEsquerdo, Me.EmptySpaceItem2, Me.lciBtnBaixaSemServico, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.lciEstacionamento})
        Me.lcBaseGrpRodape.Name = "Root"
        Me.lcBaseGrpRodape.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcBaseGrpRodape.Size = New System.Drawing.Size(1008, 80)
        Me.lcBaseGrpRodape.TextVisible = False
        '
        'lciBtnNovo
        '
        Me.lciBtnNovo.Control = Me.btnNovaVenda
        Me.lciBtnNovo.ControlAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.lciBtnNovo.FillControlToClientArea = False
        Me.lciBtnNovo.Location = New System.Drawing.Point(104, 0)
        Me.lciBtnNovo.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnNovo.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnNovo.Name = "lciBtnNovo"
        Me.lciBtnNovo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnNovo.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnNovo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnNovo.Tag = "btn"
        Me.lciBtnNovo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnNovo.TextVisible = False
        '
        'lciBtnRecebimento
        '
        Me.lciBtnRecebimento.Control = Me.btnRecebimento
        Me.lciBtnRecebimento.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciBtnRecebimento.FillControlToClientArea = False
        Me.lciBtnRecebimento.Location = New System.Drawing.Point(174, 0)
        Me.lciBtnRecebimento.MaxSize = New System.Drawing.Size(80, 0)
        Me.lciBtnRecebimento.MinSize = New System.Drawing.Size(80, 80)
        Me.lciBtnRecebimento.Name = "lciBtnRecebimento"
        Me.lciBtnRecebimento.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnRecebimento.Size = New System.Drawing.Size(80, 80)
        Me.lciBtnRecebimento.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnRecebimento.Tag = "btn"
        Me.lciBtnRecebimento.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnRecebimento.TextVisible = False
        '
        'lciBtnDesconto
        '
        Me.lciBtnDesconto.Control = Me.btnDesconto
        Me.lciBtnDesconto.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciBtnDesconto.FillControlToClientArea = False
        Me.lciBtnDesconto.Location = New System.Drawing.Point(503, 0)
        Me.lciBtnDesconto.MaxSize = New System.Drawing.Size(80, 0)
        Me.lciBtnDesconto.MinSize = New System.Drawing.Size(80, 80)
        Me.lciBtnDesconto.Name = "lciBtnDesconto"
        Me.lciBtnDesconto.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnDesconto.Size = New System.Drawing.Size(80, 80)
        Me.lciBtnDesconto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnDesconto.Tag = "btn"
        Me.lciBtnDesconto.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnDesconto.TextVisible = False
        '
        'lciBtnContadorMoeda
        '
        Me.lciBtnContadorMoeda.Control = Me.btnContadorMoedas
        Me.lciBtnContadorMoeda.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciBtnContadorMoeda.FillControlToClientArea = False
        Me.lciBtnContadorMoeda.Location = New System.Drawing.Point(663, 0)
        Me.lciBtnContadorMoeda.MaxSize = New System.Drawing.Size(80, 0)
        Me.lciBtnContadorMoeda.MinSize = New System.Drawing.Size(80, 80)
        Me.lciBtnContadorMoeda.Name = "lciBtnContadorMoeda"
        Me.lciBtnContadorMoeda.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnContadorMoeda.Size = New System.Drawing.Size(80, 80)
        Me.lciBtnContadorMoeda.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnContadorMoeda.Tag = "btn"
        Me.lciBtnContadorMoeda.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnContadorMoeda.TextVisible = False
        '
        'lciBtnAdicionarCliente
        '
        Me.lciBtnAdicionarCliente.Control = Me.btnCadastroCliente
        Me.lciBtnAdicionarCliente.ControlAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.lciBtnAdicionarCliente.FillControlToClientArea = False
        Me.lciBtnAdicionarCliente.Location = New System.Drawing.Point(743, 0)
        Me.lciBtnAdicionarCliente.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnAdicionarCliente.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnAdicionarCliente.Name = "lciBtnAdicionarCliente"
        Me.lciBtnAdicionarCliente.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnAdicionarCliente.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnAdicionarCliente.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnAdicionarCliente.Tag = "btn"
        Me.lciBtnAdicionarCliente.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnAdicionarCliente.TextVisible = False
        '
        'lciBtnCalculadora
        '
        Me.lciBtnCalculadora.Control = Me.btnCalculadora
        Me.lciBtnCalculadora.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciBtnCalculadora.FillControlToClientArea = False
        Me.lciBtnCalculadora.Location = New System.Drawing.Point(583, 0)
        Me.lciBtnCalculadora.MaxSize = New System.Drawing.Size(80, 0)
        Me.lciBtnCalculadora.MinSize = New System.Drawing.Size(80, 80)
        Me.lciBtnCalculadora.Name = "lciBtnCalculadora"
        Me.lciBtnCalculadora.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnCalculadora.Size = New System.Drawing.Size(80, 80)
        Me.lciBtnCalculadora.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnCalculadora.Tag = "btn"
        Me.lciBtnCalculadora.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnCalculadora.TextVisible = False
        '
        'espacoBtnRodapeEsquerdo
        '
        Me.espacoBtnRodapeEsquerdo.AllowHotTrack = False
        Me.espacoBtnRodapeEsquerdo.Location = New System.Drawing.Point(0, 0)
        Me.espacoBtnRodapeEsquerdo.MinSize = New System.Drawing.Size(104, 24)
        Me.espacoBtnRodapeEsquerdo.Name = "espacoBtnRodapeEsquerdo"
        Me.espacoBtnRodapeEsquerdo.Size = New System.Drawing.Size(104, 80)
        Me.espacoBtnRodapeEsquerdo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.espacoBtnRodapeEsquerdo.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(904, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(104, 80)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciBtnBaixaSemServico
        '
        Me.lciBtnBaixaSemServico.Control = Me.btnBaixaSemServico
        Me.lciBtnBaixaSemServico.Location = New System.Drawing.Point(423, 0)
        Me.lciBtnBaixaSemServico.MaxSize = New System.Drawing.Size(80, 80)
        Me.lciBtnBaixaSemServico.MinSize = New System.Drawing.Size(80, 80)
        Me.lciBtnBaixaSemServico.Name = "lciBtnBaixaSemServico"
        Me.lciBtnBaixaSemServico.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnBaixaSemServico.Size = New System.Drawing.Size(80, 80)
        Me.lciBtnBaixaSemServico.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnBaixaSemServico.Tag = "btn"
        Me.lciBtnBaixaSemServico.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnBaixaSemServico.TextVisible = False
        Me.lciBtnBaixaSemServico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btnRecebimentoSemImpressao
        Me.LayoutControlItem2.Location = New System.Drawing.Point(254, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(85, 80)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(85, 80)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(85, 80)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Tag = "btn"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnReceberFidelidade
        Me.LayoutControlItem3.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItem3.CustomizationFormText = "btnFidelidade"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(339, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(0, 96)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(80, 80)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(84, 80)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "Receber Com Fidelidade(F11)"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Bottom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        Me.LayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciEstacionamento
        '
        Me.lciEstacionamento.Control = Me.btnEstacionamento
        Me.lciEstacionamento.Location = New System.Drawing.Point(813, 0)
        Me.lciEstacionamento.MinSize = New System.Drawing.Size(90, 68)
        Me.lciEstacionamento.Name = "lciEstacionamento"
        Me.lciEstacionamento.Size = New System.Drawing.Size(91, 80)
        Me.lciEstacionamento.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciEstacionamento.TextSize = New System.Drawing.Size(0, 0)
        Me.lciEstacionamento.TextVisible = False
        Me.lciEstacionamento.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lcBaseCabecalho
        '
        Me.lcBaseCabecalho.AllowCustomization = False
        Me.lcBaseCabecalho.Controls.Add(Me.btnFechar)
        Me.lcBaseCabecalho.Controls.Add(Me.LabelControl1)
        Me.lcBaseCabecalho.Dock = System.Windows.Forms.DockStyle.Top
        Me.lcBaseCabecalho.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseCabecalho.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseCabecalho.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseCabecalho.Name = "lcBaseCabecalho"
        Me.lcBaseCabecalho.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseCabecalho.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseCabecalho.Root = Me.lcBaseGrpCabecalho
        Me.lcBaseCabecalho.Size = New System.Drawing.Size(1008, 80)
        Me.lcBaseCabecalho.TabIndex = 6
        Me.lcBaseCabecalho.Text = "LayoutControl1"
        '
        'btnFechar
        '
        Me.btnFechar.Appearance.BackColor = System.Drawing.Color.White
        Me.btnFechar.Appearance.Options.UseBackColor = True
        Me.btnFechar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnFechar.ImageOptions.Image = My.Resources.Resources.fecharForm40x40
        Me.btnFechar.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.btnFechar.Location = New System.Drawing.Point(938, 0)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnFechar.Size = New System.Drawing.Size(70, 80)
        Me.btnFechar.TabIndex = 5
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Roboto", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl1.ImageOptions.Image = My.Resources.Resources.TituloDesconto
        Me.LabelControl1.Location = New System.Drawing.Point(-2, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(940, 80)
        Me.LabelControl1.TabIndex = 4
        Me.LabelControl1.Text = "  Recebimento"
        '
        'lcBaseGrpCabecalho
        '
        Me.lcBaseGrpCabecalho.AppearanceGroup.BackColor = System.Drawing.Color.White
        Me.lcBaseGrpCabecalho.AppearanceGroup.Options.UseBackColor = True
        Me.lcBaseGrpCabecalho.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcBaseGrpCabecalho.GroupBordersVisible = False
        Me.lcBaseGrpCabecalho.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.lciBtnFechar})
        Me.lcBaseGrpCabecalho.Name = "lcBaseGrpCabecalho"
        Me.lcBaseGrpCabecalho.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcBaseGrpCabecalho.Size = New System.Drawing.Size(1008, 80)
        Me.lcBaseGrpCabecalho.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.LabelControl1
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(70, 17)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(-2, 0, 0, 0)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(938, 80)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'lciBtnFechar
        '
        Me.lciBtnFechar.Control = Me.btnFechar
        Me.lciBtnFechar.Location = New System.Drawing.Point(938, 0)
        Me.lciBtnFechar.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnFechar.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnFechar.Name = "lciBtnFechar"
        Me.lciBtnFechar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnFechar.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnFechar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnFechar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnFechar.TextVisible = False
        '
        'frm_recebimento_venda
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 768)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.lcBaseCabecalho)
        Me.Controls.Add(Me.lcBaseRodape)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_recebimento_venda"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Recebimento"
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        Me.pnlPosicao.ResumeLayout(False)
        CType(Me.txtPosicaoMesa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlFormasPagamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tvFormasPagamento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTxtNome.ResumeLayout(False)
        CType(Me.txtNome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTxtIdentificacao.ResumeLayout(False)
        CType(Me.txtIdentificacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTxtValor.ResumeLayout(False)
        CType(Me.txtValor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTxtCpf.ResumeLayout(False)
        CType(Me.txtCpf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTxtNumeropessoas.ResumeLayout(False)
        CType(Me.txtNumeroPessoas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTxtNumeroPedido.ResumeLayout(False)
        CType(Me.txtNumeroPedido.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTxtCelular.ResumeLayout(False)
        CType(Me.txtCelular.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTxtDdd.ResumeLayout(False)
        CType(Me.txtDdd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTxtMesaCartao.ResumeLayout(False)
        CType(Me.txtMesa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlMesas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tlvMesasCartoes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcTeclado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlLancadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tvLancadas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.txtVoucherFidelidade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSubTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDesconto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAcrescimo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciServicoTaxa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciRecebimento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTroco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciMesa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGridMesas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNumeroPedido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCelularBalcao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCpf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFormasRecebimentoCadastradas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDddBalcao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciValor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSaldoCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLimiteCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTeclado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFormasLancadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNomeBalcao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnGravaPenduraCortesia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciIdentificacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciProcuraCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNumeroPessoas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPosicao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnIdentificacaoCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciVoucherFidelidade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLabelEstacionamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseRodape.ResumeLayout(False)
        CType(Me.lcBaseGrpRodape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnNovo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnRecebimento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnDesconto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnContadorMoeda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnAdicionarCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnCalculadora, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.espacoBtnRodapeEsquerdo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnBaixaSemServico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciEstacionamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseCabecalho, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseCabecalho.ResumeLayout(False)
        CType(Me.lcBaseGrpCabecalho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
