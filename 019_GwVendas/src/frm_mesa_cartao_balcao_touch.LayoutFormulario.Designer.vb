Partial Class frm_mesa_cartao_balcao_touch
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_mesa_cartao_balcao_touch))
        Me.lciGrdCtrlProdutosCv.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGrdCtrlProdutosCv.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrdCtrlProdutosCv.TextVisible = False
        Me.pagFrameBase.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pagFrameBase.Appearance.Options.UseBackColor = True
        Me.pagFrameBase.Controls.Add(Me.pagFechamentoCaixa)
        Me.pagFrameBase.Controls.Add(Me.pagRelatorios)
        Me.pagFrameBase.Controls.Add(Me.pagSubGrupoProdutos)
        Me.pagFrameBase.Location = New System.Drawing.Point(342, 2)
        Me.pagFrameBase.Margin = New System.Windows.Forms.Padding(0)
        Me.pagFrameBase.Name = "pagFrameBase"
        Me.pagFrameBase.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.pagSubGrupoProdutos, Me.pagFechamentoCaixa, Me.pagRelatorios})
        Me.pagFrameBase.SelectedPage = Me.pagSubGrupoProdutos
        Me.pagFrameBase.Size = New System.Drawing.Size(680, 764)
        Me.pagFrameBase.TabIndex = 12
        Me.pagFrameBase.Text = "NavigationFrame1"
        Me.pagFrameBase.TransitionAnimationProperties.FrameInterval = 3000
        '
        'pagFechamentoCaixa
        '
        Me.pagFechamentoCaixa.Caption = "pagFechamentoCaixa"
        Me.pagFechamentoCaixa.Name = "pagFechamentoCaixa"
        Me.pagFechamentoCaixa.Size = New System.Drawing.Size(680, 764)
        '
        'pagRelatorios
        '
        Me.pagRelatorios.Caption = "pagRelatorios"
        Me.pagRelatorios.Name = "pagRelatorios"
        Me.pagRelatorios.Size = New System.Drawing.Size(680, 764)
        '
        'pagSubGrupoProdutos
        '
        Me.pagSubGrupoProdutos.AllowTouchScroll = True
        Me.pagSubGrupoProdutos.BackgroundPadding = New System.Windows.Forms.Padding(0)
        Me.pagSubGrupoProdutos.Caption = "pagSubGrupoProdutos"
        Me.pagSubGrupoProdutos.Margin = New System.Windows.Forms.Padding(0)
        Me.pagSubGrupoProdutos.MinimumSize = New System.Drawing.Size(0, 690)
        Me.pagSubGrupoProdutos.Name = "pagSubGrupoProdutos"
        Me.pagSubGrupoProdutos.Size = New System.Drawing.Size(680, 764)
        '
        'lcgBase
        '
        Me.lcgBase.AppearanceGroup.BackColor = System.Drawing.Color.Transparent
        Me.lcgBase.AppearanceGroup.Options.UseBackColor = True
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciFrameBase, Me.lciPnlCarrinho})
        Me.lcgBase.Name = "Root"
        Me.lcgBase.OptionsItemText.TextToControlDistance = 0
        Me.lcgBase.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgBase.Size = New System.Drawing.Size(1024, 768)
        Me.lcgBase.TextVisible = False
        '
        'lciFrameBase
        '
        Me.lciFrameBase.Control = Me.pagFrameBase
        Me.lciFrameBase.FillControlToClientArea = False
        Me.lciFrameBase.Location = New System.Drawing.Point(340, 0)
        Me.lciFrameBase.MinSize = New System.Drawing.Size(203, 1)
        Me.lciFrameBase.Name = "lciFrameBase"
        Me.lciFrameBase.Size = New System.Drawing.Size(684, 768)
        Me.lciFrameBase.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFrameBase.TextSize = New System.Drawing.Size(0, 0)
        Me.lciFrameBase.TextVisible = False
        '
        'lciPnlCarrinho
        '
        Me.lciPnlCarrinho.Control = Me.pnlCarrinho
        Me.lciPnlCarrinho.FillControlToClientArea = False
        Me.lciPnlCarrinho.Location = New System.Drawing.Point(0, 0)
        Me.lciPnlCarrinho.MaxSize = New System.Drawing.Size(340, 0)
        Me.lciPnlCarrinho.MinSize = New System.Drawing.Size(340, 1)
        Me.lciPnlCarrinho.Name = "lciPnlCarrinho"
        Me.lciPnlCarrinho.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciPnlCarrinho.Size = New System.Drawing.Size(340, 768)
        Me.lciPnlCarrinho.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPnlCarrinho.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPnlCarrinho.TextVisible = False
        '
        'tmrHora
        '
        Me.tmrHora.Interval = 1000
        '
        'tmrSpoolImpressor
        '
        Me.tmrSpoolImpressor.Enabled = True
        Me.tmrSpoolImpressor.Interval = 5000
        '
        'frm_mesa_cartao_balcao_touch
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseForeColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.Controls.Add(Me.lcBase)
        Me.DoubleBuffered = True
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.InactiveGlowColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.KeyPreview = True
        Me.Name = "frm_mesa_cartao_balcao_touch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vendas"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.pnlCarrinho, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCarrinho.ResumeLayout(False)
        CType(Me.lcBasePnlCarrinho, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBasePnlCarrinho.ResumeLayout(False)
        CType(Me.grdControlProdutosCv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ltViewProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_columnId, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_columnDescricaoProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_columnPreco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_columnQuantidade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_columnTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_columnObservacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lvBtnMais, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lvBtnMenos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_columnBtnExcluirProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_columnBtnExcluiObs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_columnCodigoProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_columnSubgrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_columnExcluido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_columnDesconto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_columnTipoProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lvBtnEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_columnPrincipalId, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_columnQuantidadeTexto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_columnCodigoAtendente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_columnNomeAtendente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_columnDataPedido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_columnPedidoFinalizado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_columnMesa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_columnPosicao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_LayoutViewColumn1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_LayoutViewColumn1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutViewCard1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.item2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctEspacoTotal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tvProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcLogo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBasePnlCarrinho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLblVersao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnDesconto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFinalizar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGridProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLblSubTotalTexto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLblDescontoTexto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLblDesconto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLblAcrescimoTexto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLblServicoTexto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLblServico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLblEspacoServico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFechamentoConta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnNovaVenda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciMenuElevado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcilblNumeroMesaCartao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdCtrlProdutosCv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pagFrameBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pagFrameBase.ResumeLayout(False)
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFrameBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPnlCarrinho, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
