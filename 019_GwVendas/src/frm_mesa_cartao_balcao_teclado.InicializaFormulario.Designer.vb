Partial Class frm_mesa_cartao_balcao_teclado
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_mesa_cartao_balcao_teclado))
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.lciMesaLancamento.AppearanceItemCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lciMesaLancamento.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciMesaLancamento.AppearanceItemCaption.ForeColor = System.Drawing.Color.White
        Me.lciMesaLancamento.AppearanceItemCaption.Options.UseBackColor = True
        Me.lciMesaLancamento.AppearanceItemCaption.Options.UseFont = True
        Me.lciMesaLancamento.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciMesaLancamento.Control = Me.grdControlMesaLancamento
        Me.lciMesaLancamento.Location = New System.Drawing.Point(0, 80)
        Me.lciMesaLancamento.MinSize = New System.Drawing.Size(160, 20)
        Me.lciMesaLancamento.Name = "lciMesaLancamento"
        Me.lciMesaLancamento.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciMesaLancamento.Size = New System.Drawing.Size(526, 25)
        Me.lciMesaLancamento.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciMesaLancamento.Text = "     Cartão"
        Me.lciMesaLancamento.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciMesaLancamento.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciMesaLancamento.TextSize = New System.Drawing.Size(60, 20)
        Me.lciMesaLancamento.TextToControlDistance = 0
        Me.lciOperador.Control = Me.lblOperador
        Me.lciOperador.Location = New System.Drawing.Point(854, 80)
        Me.lciOperador.MaxSize = New System.Drawing.Size(170, 0)
        Me.lciOperador.MinSize = New System.Drawing.Size(170, 20)
        Me.lciOperador.Name = "lciOperador"
        Me.lciOperador.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciOperador.Size = New System.Drawing.Size(170, 25)
        Me.lciOperador.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciOperador.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciOperador.TextSize = New System.Drawing.Size(0, 0)
        Me.lciOperador.TextVisible = False
        Me.lciHora.AppearanceItemCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lciHora.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciHora.AppearanceItemCaption.ForeColor = System.Drawing.Color.White
        Me.lciHora.AppearanceItemCaption.Options.UseBackColor = True
        Me.lciHora.AppearanceItemCaption.Options.UseFont = True
        Me.lciHora.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciHora.Control = Me.lblHora2
        Me.lciHora.Location = New System.Drawing.Point(714, 80)
        Me.lciHora.MaxSize = New System.Drawing.Size(140, 0)
        Me.lciHora.MinSize = New System.Drawing.Size(140, 20)
        Me.lciHora.Name = "lciHora"
        Me.lciHora.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciHora.Size = New System.Drawing.Size(140, 25)
        Me.lciHora.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciHora.Text = " "
        Me.lciHora.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciHora.TextSize = New System.Drawing.Size(0, 0)
        Me.lciHora.TextVisible = False
        Me.lciBtnMapa.Control = Me.btnMinimizar
        Me.lciBtnMapa.Location = New System.Drawing.Point(873, 0)
        Me.lciBtnMapa.MaxSize = New System.Drawing.Size(81, 0)
        Me.lciBtnMapa.MinSize = New System.Drawing.Size(81, 26)
        Me.lciBtnMapa.Name = "lciBtnMapa"
        Me.lciBtnMapa.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 9)
        Me.lciBtnMapa.Size = New System.Drawing.Size(81, 80)
        Me.lciBtnMapa.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnMapa.Text = "Mapa"
        Me.lciBtnMapa.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnMapa.TextVisible = False
        Me.tmrBotaoMapa.Interval = 2
        Me.tmrChecagemSpool.Interval = 5000
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayoutStore = System.Windows.Forms.ImageLayout.Stretch
        Me.BackgroundImageStore = My.Resources.Resources.bg_base_Exportado
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.lcBaseCabecalho)
        Me.Controls.Add(Me.lcBaseRodape)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_mesa_cartao_balcao_teclado"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Balcão"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.pctImagemProduto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nvpFrameBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.nvpFrameBase.ResumeLayout(False)
        Me.nvpBaseMapaSalao.ResumeLayout(False)
        CType(Me.lcBaseMapaSalao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseMapaSalao.ResumeLayout(False)
        CType(Me.pcMapaSalao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBaseMapa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciMapaSalao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.nvpBaseLancamento.ResumeLayout(False)
        CType(Me.lcBasePageLancamento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBasePageLancamento.ResumeLayout(False)
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlObservacao.ResumeLayout(False)
        CType(Me.cmbObservacoes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCodigoProduto.ResumeLayout(False)
        CType(Me.txtCodigoProduto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlQuantidade.ResumeLayout(False)
        CType(Me.txtQtd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBasePaneLancamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGridProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciObs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciQuantidadeProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciScroll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCodigo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciUnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciValorUnitario, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAtendente.ResumeLayout(False)
        CType(Me.txtCodigoAtendente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTxtPosicao.ResumeLayout(False)
        CType(Me.txtPosicaoMesa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlEntregarNaMesa.ResumeLayout(False)
        CType(Me.txtEntregarNaMesa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTxtMesa.ResumeLayout(False)
        CType(Me.txtMesa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSubTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDesconto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAcrescimo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciServico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciMesa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciEntregarNaMesa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPosicaoMesa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAtendente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNvpFrameCentral, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPctImagemProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlMesaLancamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tvMesaLancamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseRodape.ResumeLayout(False)
        CType(Me.nvpFrameMenuRodape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.nvpFrameMenuRodape.ResumeLayout(False)
        Me.nvpCaixa.ResumeLayout(False)
        CType(Me.lcBaseMenuCaixa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseMenuCaixa.ResumeLayout(False)
        CType(Me.lcGrpBaseMenuCaixa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnNovaVenda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnDesconto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnQtdPadrao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnAbrirGaveta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnReceber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnEditarProdutoEspecial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnCancelarUltimo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnDeletaProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnControleDeEspera, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnMontagemPizza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFecharConta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.espacoEsquerdoCaixa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnAlterarQtd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.nvpOperacoes.ResumeLayout(False)
        CType(Me.lcBaseMenuOperacoes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseMenuOperacoes.ResumeLayout(False)
        CType(Me.lcGrpBaseMenuOperacoes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnVisualizarCupons, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnControleDePendura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnControleDeRepique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnPagamentoRetirada, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnTrocoExtra, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnControlarSenha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnDesagrupar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnTransferencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnDesbloquearLancamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnBloquearCartao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.espacoEsquerdoOperacoes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnTransferenciaPosicaoMesa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.nvpUtilitarios.ResumeLayout(False)
        CType(Me.lcBaseMenuUtilitarios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseMenuUtilitarios.ResumeLayout(False)
        CType(Me.lcGrpBaseMenuUtilitarios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnMenuFiscal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnCalculadora, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnContarMoedas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnConsultarProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnZerarSenha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnZerarTerminal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnConfiraMapaSalao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnConsumo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.espacoEsquerdoUtilitarios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.nvpResumo.ResumeLayout(False)
        CType(Me.lciBaseMenuResumo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lciBaseMenuResumo.ResumeLayout(False)
        CType(Me.lciGrpBaseMenuResumo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnResumoMovimento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnResumoComissoes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnResumoSalao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciResumoMesaCartao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.nvpTef.ResumeLayout(False)
        Me.nvpPortaria.ResumeLayout(False)
        CType(Me.lcBaseMenuPortaria, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseMenuPortaria.ResumeLayout(False)
        CType(Me.lcGrpBaseMenuPortaria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnGerarCartaoPortaria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciValidarCartaoPortaria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.espacoEsquerdoPortaria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.nvpFechamento.ResumeLayout(False)
        CType(Me.lcBaseMenuFechamento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseMenuFechamento.ResumeLayout(False)
        CType(Me.lcGrpBasemenuFechamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFecharCaixa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnReimprimirFechamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.espacoEsquerdoFechamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseGrpRodape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNvpBotoesrodape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkBtnOperacoes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkBtnUtilitarios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkBtnResumo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcichkBtnTef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkBtnPortaria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkFechamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseCabecalho, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseCabecalho.ResumeLayout(False)
        CType(Me.pctLogo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseGrpCabecalho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnMenuElevado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPctLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLblVersao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLblnomeEmpresa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNumeroCaixa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciServidor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciMesaLancamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciOperador, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciHora, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnMapa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
