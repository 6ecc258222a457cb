Partial Class frm_mesa_cartao_balcao_touch
    Inherits DevExpress.XtraEditors.XtraForm

    'The following subroutine is required by the Windows Form Designer
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_mesa_cartao_balcao_touch))
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem7 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem8 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem9 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem10 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim btnMais As DevExpress.Utils.ContextButton = New DevExpress.Utils.ContextButton()
        Dim btnMenos As DevExpress.Utils.ContextButton = New DevExpress.Utils.ContextButton()
        Dim btnDel As DevExpress.Utils.ContextButton = New DevExpress.Utils.ContextButton()
        Dim btnDetalhes As DevExpress.Utils.ContextButton = New DevExpress.Utils.ContextButton()
        Dim btnEdit As DevExpress.Utils.ContextButton = New DevExpress.Utils.ContextButton()
        Dim ItemTemplate1 As DevExpress.XtraGrid.Views.Tile.ItemTemplate = New DevExpress.XtraGrid.Views.Tile.ItemTemplate()
        Dim TableColumnDefinition14 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition15 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition16 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition17 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition18 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition19 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TileViewItemElement7 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement8 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement9 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement10 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement11 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement12 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement13 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement14 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement15 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement16 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement17 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement18 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement19 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement20 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement21 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TableRowDefinition6 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition7 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition8 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition9 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableSpan6 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan7 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan8 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan9 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan10 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableColumnDefinition20 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition21 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition22 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition23 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition24 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition25 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition10 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition11 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition12 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition13 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableSpan11 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan12 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan13 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan14 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan15 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Me.lblNumeroCaixa.Location = New System.Drawing.Point(15, 145)
        Me.lblNumeroCaixa.Name = "lblNumeroCaixa"
        Me.lblNumeroCaixa.Size = New System.Drawing.Size(65, 30)
        Me.lblNumeroCaixa.TabIndex = 42
        Me.lblNumeroCaixa.Text = "CX: 1"
        '
        'lblFantasia
        '
        Me.lblFantasia.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblFantasia.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFantasia.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(43, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.lblFantasia.Appearance.Options.UseBackColor = True
        Me.lblFantasia.Appearance.Options.UseFont = True
        Me.lblFantasia.Appearance.Options.UseForeColor = True
        Me.lblFantasia.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblFantasia.Location = New System.Drawing.Point(15, 94)
        Me.lblFantasia.MinimumSize = New System.Drawing.Size(344, 0)
        Me.lblFantasia.Name = "lblFantasia"
        Me.lblFantasia.Size = New System.Drawing.Size(344, 27)
        Me.lblFantasia.TabIndex = 24
        Me.lblFantasia.Text = "Cantina Modelo"
        '
        'lblNomeOperador
        '
        Me.lblNomeOperador.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblNomeOperador.Appearance.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeOperador.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.lblNomeOperador.Appearance.Options.UseBackColor = True
        Me.lblNomeOperador.Appearance.Options.UseFont = True
        Me.lblNomeOperador.Appearance.Options.UseForeColor = True
        Me.lblNomeOperador.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblNomeOperador.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblNomeOperador.ImageOptions.Image = CType(resources.GetObject("lblNomeOperador.ImageOptions.Image"), System.Drawing.Image)
        Me.lblNomeOperador.IndentBetweenImageAndText = 5
        Me.lblNomeOperador.Location = New System.Drawing.Point(15, 121)
        Me.lblNomeOperador.Name = "lblNomeOperador"
        Me.lblNomeOperador.Size = New System.Drawing.Size(329, 24)
        Me.lblNomeOperador.TabIndex = 40
        Me.lblNomeOperador.Text = "Aagon Targaeryon"
        '
        'btnNovaVenda
        '
        Me.btnNovaVenda.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.btnNovaVenda.Appearance.Options.UseBackColor = True
        Me.btnNovaVenda.Appearance.Options.UseTextOptions = True
        Me.btnNovaVenda.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.btnNovaVenda.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnNovaVenda.ImageOptions.Image = CType(resources.GetObject("btnNovaVenda.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNovaVenda.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnNovaVenda.Location = New System.Drawing.Point(0, 175)
        Me.btnNovaVenda.Name = "btnNovaVenda"
        Me.btnNovaVenda.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnNovaVenda.Size = New System.Drawing.Size(86, 50)
        ToolTipTitleItem7.Text = "Novo"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Finaliza o lançamento atual, para iniciar uma nova venda"
        ToolTipTitleItem8.LeftIndent = 6
        ToolTipTitleItem8.Text = "Cydarel"
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip7.Items.Add(ToolTipTitleItem8)
        Me.btnNovaVenda.SuperTip = SuperToolTip7
        Me.btnNovaVenda.TabIndex = 19
        '
        'btnDesconto
        '
        Me.btnDesconto.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.btnDesconto.Appearance.Options.UseBackColor = True
        Me.btnDesconto.Appearance.Options.UseTextOptions = True
        Me.btnDesconto.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.btnDesconto.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnDesconto.ImageOptions.Image = CType(resources.GetObject("btnDesconto.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDesconto.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnDesconto.Location = New System.Drawing.Point(86, 175)
        Me.btnDesconto.Name = "btnDesconto"
        Me.btnDesconto.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnDesconto.Size = New System.Drawing.Size(86, 50)
        ToolTipTitleItem9.Text = "Desconto"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Aplica ou Remove o desconto da venda"
        ToolTipTitleItem10.LeftIndent = 6
        ToolTipTitleItem10.Text = "Cydarel"
        SuperToolTip8.Items.Add(ToolTipTitleItem9)
        SuperToolTip8.Items.Add(ToolTipItem8)
        SuperToolTip8.Items.Add(ToolTipSeparatorItem8)
        SuperToolTip8.Items.Add(ToolTipTitleItem10)
        Me.btnDesconto.SuperTip = SuperToolTip8
        Me.btnDesconto.TabIndex = 20
        '
        'btnFechamentoConta
        '
        Me.btnFechamentoConta.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.btnFechamentoConta.Appearance.Options.UseBackColor = True
        Me.btnFechamentoConta.Appearance.Options.UseTextOptions = True
        Me.btnFechamentoConta.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.btnFechamentoConta.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnFechamentoConta.ImageOptions.Image = CType(resources.GetObject("btnFechamentoConta.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFechamentoConta.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnFechamentoConta.Location = New System.Drawing.Point(172, 175)
        Me.btnFechamentoConta.Name = "btnFechamentoConta"
        Me.btnFechamentoConta.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnFechamentoConta.Size = New System.Drawing.Size(86, 50)
        ToolTipTitleItem11.Text = "Fechar Conta"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Fechamento da mesa ou cartão."
        ToolTipTitleItem12.LeftIndent = 6
        ToolTipTitleItem12.Text = "Cydarel"
        SuperToolTip9.Items.Add(ToolTipTitleItem11)
        SuperToolTip9.Items.Add(ToolTipItem9)
        SuperToolTip9.Items.Add(ToolTipSeparatorItem9)
        SuperToolTip9.Items.Add(ToolTipTitleItem12)
        Me.btnFechamentoConta.SuperTip = SuperToolTip9
        Me.btnFechamentoConta.TabIndex = 21
        '
        'pctEspacoTotal
        '
        Me.pctEspacoTotal.EditValue = Global.GwVendas.My.Resources.Resources.LinhaUltraBoockpng
        Me.pctEspacoTotal.Location = New System.Drawing.Point(-1, 555)
        Me.pctEspacoTotal.Margin = New System.Windows.Forms.Padding(0)
        Me.pctEspacoTotal.MaximumSize = New System.Drawing.Size(345, 15)
        Me.pctEspacoTotal.MinimumSize = New System.Drawing.Size(345, 15)
        Me.pctEspacoTotal.Name = "pctEspacoTotal"
        Me.pctEspacoTotal.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.pctEspacoTotal.Properties.Appearance.Options.UseBackColor = True
        Me.pctEspacoTotal.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pctEspacoTotal.Properties.Padding = New System.Windows.Forms.Padding(0, 0, 0, 12)
        Me.pctEspacoTotal.Properties.PictureAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.pctEspacoTotal.Properties.ReadOnly = True
        Me.pctEspacoTotal.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.pctEspacoTotal.Properties.ShowMenu = False
        Me.pctEspacoTotal.Properties.ShowZoomSubMenu = DevExpress.Utils.DefaultBoolean.[False]
        Me.pctEspacoTotal.Size = New System.Drawing.Size(345, 15)
        Me.pctEspacoTotal.TabIndex = 31
        '
        'btnFinalizar
        '
        Me.btnFinalizar.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.btnFinalizar.Appearance.Options.UseBackColor = True
        Me.btnFinalizar.Appearance.Options.UseTextOptions = True
        Me.btnFinalizar.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.btnFinalizar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnFinalizar.ImageOptions.Image = CType(resources.GetObject("btnFinalizar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFinalizar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnFinalizar.Location = New System.Drawing.Point(258, 175)
        Me.btnFinalizar.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFinalizar.MaximumSize = New System.Drawing.Size(87, 0)
        Me.btnFinalizar.MinimumSize = New System.Drawing.Size(87, 0)
        Me.btnFinalizar.Name = "btnFinalizar"
        Me.btnFinalizar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnFinalizar.Size = New System.Drawing.Size(87, 50)
        ToolTipTitleItem13.Text = "Recebimento"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Recebe e da baixa no cartão ou mesa."
        ToolTipTitleItem14.LeftIndent = 6
        ToolTipTitleItem14.Text = "Cydarel"
        SuperToolTip10.Items.Add(ToolTipTitleItem13)
        SuperToolTip10.Items.Add(ToolTipItem10)
        SuperToolTip10.Items.Add(ToolTipSeparatorItem10)
        SuperToolTip10.Items.Add(ToolTipTitleItem14)
        Me.btnFinalizar.SuperTip = SuperToolTip10
        Me.btnFinalizar.TabIndex = 18
        '
        'grdControlProdutos
        '
        Me.grdControlProdutos.EmbeddedNavigator.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.grdControlProdutos.EmbeddedNavigator.Appearance.Options.UseBackColor = True
        Me.grdControlProdutos.Location = New System.Drawing.Point(0, 493)
        Me.grdControlProdutos.MainView = Me.tvProdutos
        Me.grdControlProdutos.Margin = New System.Windows.Forms.Padding(0)
        Me.grdControlProdutos.Name = "grdControlProdutos"
        Me.grdControlProdutos.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemButtonEdit1, Me.RepositoryItemCheckEdit1})
        Me.grdControlProdutos.Size = New System.Drawing.Size(344, 62)
        Me.grdControlProdutos.TabIndex = 10
        Me.grdControlProdutos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tvProdutos})
        '
        'tvProdutos
        '
        Me.tvProdutos.Appearance.EmptySpace.BackColor = System.Drawing.Color.White
        Me.tvProdutos.Appearance.EmptySpace.Options.UseBackColor = True
        Me.tvProdutos.Appearance.ItemFocused.BackColor = System.Drawing.Color.White
        Me.tvProdutos.Appearance.ItemFocused.BorderColor = System.Drawing.Color.Transparent
        Me.tvProdutos.Appearance.ItemFocused.Options.UseBackColor = True
        Me.tvProdutos.Appearance.ItemFocused.Options.UseBorderColor = True
        Me.tvProdutos.Appearance.ItemNormal.BackColor = System.Drawing.Color.White
        Me.tvProdutos.Appearance.ItemNormal.BorderColor = System.Drawing.Color.Transparent
        Me.tvProdutos.Appearance.ItemNormal.Options.UseBackColor = True
        Me.tvProdutos.Appearance.ItemNormal.Options.UseBorderColor = True
        Me.tvProdutos.Appearance.ItemPressed.BackColor = System.Drawing.Color.White
        Me.tvProdutos.Appearance.ItemPressed.BorderColor = System.Drawing.Color.Transparent
        Me.tvProdutos.Appearance.ItemPressed.Options.UseBackColor = True
        Me.tvProdutos.Appearance.ItemPressed.Options.UseBorderColor = True
        Me.tvProdutos.Appearance.ItemSelected.BackColor = System.Drawing.Color.White
        Me.tvProdutos.Appearance.ItemSelected.BorderColor = System.Drawing.Color.Transparent
        Me.tvProdutos.Appearance.ItemSelected.Options.UseBackColor = True
        Me.tvProdutos.Appearance.ItemSelected.Options.UseBorderColor = True
        Me.tvProdutos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.tvProdutos.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.id, Me.descricao_produto, Me.valor_unitario, Me.quantidade, Me.total, Me.observacao_pedido, Me.btnMais, Me.btnMenos, Me.btnExcluirProdutos, Me.btnExcluiObs, Me.codigoProduto, Me.subGrupo, Me.excluido, Me.desconto, Me.tipo_produto, Me.btnEdit, Me.principal_id, Me.quantidade_texto, Me.codigo_atendente, Me.nome_atendente, Me.datahora_pedido, Me.pedido_finalizado, Me.mesa, Me.posicao})
        Me.tvProdutos.ColumnSet.CheckedColumn = Me.excluido
        Me.tvProdutos.ContextButtonOptions.BottomPanelPadding = New System.Windows.Forms.Padding(10, 5, 5, 10)
        Me.tvProdutos.ContextButtonOptions.ItemCursor = System.Windows.Forms.Cursors.Hand
        btnMais.AlignmentOptions.Panel = DevExpress.Utils.ContextItemPanel.Center
        btnMais.AnchorAlignment = DevExpress.Utils.AnchorAlignment.Top
        btnMais.Id = New System.Guid("70ebfba9-7d59-406f-ba69-0b5d0eeefb79")
        btnMais.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.QuntidadeMaisPadrao30x30
        btnMais.MaxWidth = 30
        btnMais.Name = "btnMais"
        btnMais.Padding = New System.Windows.Forms.Padding(0, 6, 10, 0)
        btnMais.Visibility = DevExpress.Utils.ContextItemVisibility.Hidden
        btnMais.Width = 40
        btnMenos.AlignmentOptions.Panel = DevExpress.Utils.ContextItemPanel.Center
        btnMenos.AnchorAlignment = DevExpress.Utils.AnchorAlignment.Left
        btnMenos.AnchorElementId = New System.Guid("70ebfba9-7d59-406f-ba69-0b5d0eeefb79")
        btnMenos.AnchorOffset = New System.Drawing.Point(-40, 6)
        btnMenos.Id = New System.Guid("54a95804-6884-4957-be3e-63af8c0b9166")
        btnMenos.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.QuntidadeMenosPadrao30x30
        btnMenos.Name = "btnMenos"
        btnMenos.Visibility = DevExpress.Utils.ContextItemVisibility.Hidden
        btnMenos.Width = 40
        btnDel.AlignmentOptions.Panel = DevExpress.Utils.ContextItemPanel.Right
        btnDel.AlignmentOptions.Position = DevExpress.Utils.ContextItemPosition.Far
        btnDel.AnchorAlignment = DevExpress.Utils.AnchorAlignment.Left
        btnDel.Id = New System.Guid("88f091d0-e357-4a75-8320-abc2bdbd6b57")
        btnDel.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.ExcçuirProdutoListaPadrao24x24
        btnDel.Name = "btnDel"
        btnDel.Padding = New System.Windows.Forms.Padding(8, 0, 0, 15)
        btnDel.Visibility = DevExpress.Utils.ContextItemVisibility.Hidden
        btnDel.Width = 50
        btnDetalhes.AlignmentOptions.Panel = DevExpress.Utils.ContextItemPanel.Right
        btnDetalhes.AlignmentOptions.Position = DevExpress.Utils.ContextItemPosition.Far
        btnDetalhes.AnchorAlignment = DevExpress.Utils.AnchorAlignment.Top
        btnDetalhes.AnchorElementId = New System.Guid("88f091d0-e357-4a75-8320-abc2bdbd6b57")
        btnDetalhes.AnchorOffset = New System.Drawing.Point(0, -5)
        btnDetalhes.Id = New System.Guid("69cdcbcb-508f-4c6c-af5c-e3785816740c")
        btnDetalhes.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.DetalhesPedidoPadrao32x32
        btnDetalhes.Name = "btnDetalhes"
        btnDetalhes.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        btnDetalhes.Visibility = DevExpress.Utils.ContextItemVisibility.Hidden
        btnDetalhes.Width = 50
        btnEdit.AlignmentOptions.Panel = DevExpress.Utils.ContextItemPanel.Right
        btnEdit.AlignmentOptions.Position = DevExpress.Utils.ContextItemPosition.Far
        btnEdit.AnchorAlignment = DevExpress.Utils.AnchorAlignment.Top
        btnEdit.AnchorElementId = New System.Guid("69cdcbcb-508f-4c6c-af5c-e3785816740c")
        btnEdit.AnchorOffset = New System.Drawing.Point(0, 2)
        btnEdit.Id = New System.Guid("a47fdb8c-d567-4749-ba94-3cfcce1e3e92")
        btnEdit.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.EditarProdutoEspecialListaPadrao29x29
        btnEdit.Name = "btnEdit"
        btnEdit.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        btnEdit.Visibility = DevExpress.Utils.ContextItemVisibility.Hidden
        btnEdit.Width = 50
        Me.tvProdutos.ContextButtons.Add(btnMais)
        Me.tvProdutos.ContextButtons.Add(btnMenos)
        Me.tvProdutos.ContextButtons.Add(btnDel)
        Me.tvProdutos.ContextButtons.Add(btnDetalhes)
        Me.tvProdutos.ContextButtons.Add(btnEdit)
        Me.tvProdutos.FocusBorderColor = System.Drawing.Color.Transparent
        Me.tvProdutos.GridControl = Me.grdControlProdutos
        Me.tvProdutos.Name = "tvProdutos"
        Me.tvProdutos.OptionsTiles.ColumnCount = 1
        Me.tvProdutos.OptionsTiles.GroupTextPadding = New System.Windows.Forms.Padding(0, 8, 12, 8)
        Me.tvProdutos.OptionsTiles.IndentBetweenGroups = 0
        Me.tvProdutos.OptionsTiles.IndentBetweenItems = 0
        Me.tvProdutos.OptionsTiles.ItemBackgroundImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        Me.tvProdutos.OptionsTiles.ItemBorderVisibility = DevExpress.XtraEditors.TileItemBorderVisibility.Never
        Me.tvProdutos.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(10)
        Me.tvProdutos.OptionsTiles.ItemSize = New System.Drawing.Size(340, 133)
        Me.tvProdutos.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.List
        Me.tvProdutos.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tvProdutos.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        Me.tvProdutos.OptionsTiles.RowCount = 0
        Me.tvProdutos.OptionsTiles.ScrollMode = DevExpress.XtraEditors.TileControlScrollMode.ScrollBar
        '
        'ItemTemplate1
        '
        TableColumnDefinition14.Length.Value = 47.0R
        TableColumnDefinition15.Length.Value = 58.0R
        TableColumnDefinition16.Length.Value = 157.0R
        TableColumnDefinition17.Length.Value = 10.0R
        TableColumnDefinition18.Length.Value = 95.0R
        TableColumnDefinition19.Length.Value = 11.0R
        ItemTemplate1.Columns.Add(TableColumnDefinition14)
        ItemTemplate1.Columns.Add(TableColumnDefinition15)
        ItemTemplate1.Columns.Add(TableColumnDefinition16)
        ItemTemplate1.Columns.Add(TableColumnDefinition17)
        ItemTemplate1.Columns.Add(TableColumnDefinition18)
        ItemTemplate1.Columns.Add(TableColumnDefinition19)
        TileViewItemElement7.Column = Me.btnMenos
        TileViewItemElement7.ColumnIndex = 3
        TileViewItemElement7.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.QuntidadeMenosPadrao30x30
        TileViewItemElement7.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement7.ImageVisible = False
        TileViewItemElement7.Text = "btnMenos"
        TileViewItemElement7.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement7.TextVisible = False
        TileViewItemElement8.Column = Me.btnMais
        TileViewItemElement8.ColumnIndex = 5
        TileViewItemElement8.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.QuntidadeMaisPadrao30x30
        TileViewItemElement8.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement8.ImageVisible = False
        TileViewItemElement8.Name = "btnMais"
        TileViewItemElement8.Text = "btnMais"
        TileViewItemElement8.TextVisible = False
        TileViewItemElement9.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement9.Appearance.Normal.Options.UseFont = True
        TileViewItemElement9.Column = Me.quantidade
        TileViewItemElement9.ColumnIndex = 4
        TileViewItemElement9.Text = "quantidade"
        TileViewItemElement9.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopCenter
        TileViewItemElement9.TextLocation = New System.Drawing.Point(-10, 8)
        TileViewItemElement10.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement10.Appearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        TileViewItemElement10.Appearance.Normal.Options.UseFont = True
        TileViewItemElement10.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement10.Column = Me.valor_unitario
        TileViewItemElement10.ColumnIndex = 5
        TileViewItemElement10.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement10.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Stretch
        TileViewItemElement10.RowIndex = 1
        TileViewItemElement10.Text = "valor_unitario"
        TileViewItemElement10.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileViewItemElement10.TextLocation = New System.Drawing.Point(-5, 0)
        TileViewItemElement11.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement11.Appearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        TileViewItemElement11.Appearance.Normal.Options.UseFont = True
        TileViewItemElement11.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement11.Column = Me.observacao_pedido
        TileViewItemElement11.ColumnIndex = 2
        TileViewItemElement11.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement11.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Stretch
        TileViewItemElement11.RowIndex = 1
        TileViewItemElement11.Text = "observacao_pedido"
        TileViewItemElement11.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement12.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement12.Appearance.Normal.ForeColor = System.Drawing.Color.Red
        TileViewItemElement12.Appearance.Normal.Options.UseFont = True
        TileViewItemElement12.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement12.Column = Me.descricao_produto
        TileViewItemElement12.ColumnIndex = 2
        TileViewItemElement12.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement12.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Stretch
        TileViewItemElement12.Text = "descricao_produto"
        TileViewItemElement12.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement13.Column = Me.btnExcluirProdutos
        TileViewItemElement13.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.ExcçuirProdutoListaPadrao24x24
        TileViewItemElement13.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement13.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement13.ImageVisible = False
        TileViewItemElement13.RowIndex = 2
        TileViewItemElement13.Text = "btnExcluirProdutos"
        TileViewItemElement13.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement13.TextVisible = False
        TileViewItemElement14.ColumnIndex = 1
        TileViewItemElement14.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.DetalhesPedidoPadrao32x32
        TileViewItemElement14.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement14.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement14.ImageVisible = False
        TileViewItemElement14.Name = "btnDetalhes"
        TileViewItemElement14.RowIndex = 2
        TileViewItemElement14.Text = "Detalhes"
        TileViewItemElement14.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement14.TextVisible = False
        TileViewItemElement15.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement15.Appearance.Normal.Options.UseFont = True
        TileViewItemElement15.Column = Me.total
        TileViewItemElement15.ColumnIndex = 5
        TileViewItemElement15.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement15.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Stretch
        TileViewItemElement15.RowIndex = 2
        TileViewItemElement15.Text = "total"
        TileViewItemElement15.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileViewItemElement15.TextLocation = New System.Drawing.Point(-5, 5)
        TileViewItemElement16.Column = Me.btnEdit
        TileViewItemElement16.ColumnIndex = 2
        TileViewItemElement16.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.EditarProdutoEspecialListaPadrao29x29
        TileViewItemElement16.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement16.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement16.ImageVisible = False
        TileViewItemElement16.RowIndex = 2
        TileViewItemElement16.Text = "btnEdit"
        TileViewItemElement16.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement16.TextVisible = False
        TileViewItemElement17.Column = Me.tipo_produto
        TileViewItemElement17.ColumnIndex = 2
        TileViewItemElement17.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement17.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Stretch
        TileViewItemElement17.RowIndex = 2
        TileViewItemElement17.Text = "tipo_produto"
        TileViewItemElement17.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement17.TextVisible = False
        TileViewItemElement18.Column = Me.principal_id
        TileViewItemElement18.ColumnIndex = 2
        TileViewItemElement18.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement18.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Stretch
        TileViewItemElement18.RowIndex = 2
        TileViewItemElement18.Text = "principal_id"
        TileViewItemElement18.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement18.TextVisible = False
        TileViewItemElement19.Column = Me.id
        TileViewItemElement19.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement19.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Stretch
        TileViewItemElement19.Text = "id"
        TileViewItemElement19.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement19.TextVisible = False
        TileViewItemElement20.Column = Me.codigoProduto
        TileViewItemElement20.ColumnIndex = 1
        TileViewItemElement20.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement20.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Stretch
        TileViewItemElement20.Text = "codigoProduto"
        TileViewItemElement20.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement21.Appearance.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        TileViewItemElement21.Appearance.Normal.Options.UseBackColor = True
        TileViewItemElement21.ColumnIndex = 2
        TileViewItemElement21.Height = 1
        TileViewItemElement21.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement21.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Stretch
        TileViewItemElement21.RowIndex = 3
        TileViewItemElement21.Text = " "
        TileViewItemElement21.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileViewItemElement21.TextLocation = New System.Drawing.Point(0, 10)
        TileViewItemElement21.Width = 340
        ItemTemplate1.Elements.Add(TileViewItemElement7)
        ItemTemplate1.Elements.Add(TileViewItemElement8)
        ItemTemplate1.Elements.Add(TileViewItemElement9)
        ItemTemplate1.Elements.Add(TileViewItemElement10)
        ItemTemplate1.Elements.Add(TileViewItemElement11)
        ItemTemplate1.Elements.Add(TileViewItemElement12)
        ItemTemplate1.Elements.Add(TileViewItemElement13)
        ItemTemplate1.Elements.Add(TileViewItemElement14)
        ItemTemplate1.Elements.Add(TileViewItemElement15)
        ItemTemplate1.Elements.Add(TileViewItemElement16)
        ItemTemplate1.Elements.Add(TileViewItemElement17)
        ItemTemplate1.Elements.Add(TileViewItemElement18)
        ItemTemplate1.Elements.Add(TileViewItemElement19)
        ItemTemplate1.Elements.Add(TileViewItemElement20)
        ItemTemplate1.Elements.Add(TileViewItemElement21)
        ItemTemplate1.Name = "template0"
        TableRowDefinition6.Length.Value = 54.0R
        TableRowDefinition7.Length.Value = 18.0R
        TableRowDefinition8.Length.Value = 36.0R
        TableRowDefinition9.Length.Value = 3.0R
        ItemTemplate1.Rows.Add(TableRowDefinition6)
        ItemTemplate1.Rows.Add(TableRowDefinition7)
        ItemTemplate1.Rows.Add(TableRowDefinition8)
        ItemTemplate1.Rows.Add(TableRowDefinition9)
        TableSpan6.ColumnIndex = 4
        TableSpan6.ColumnSpan = 2
        TableSpan6.RowIndex = 1
        TableSpan7.ColumnSpan = 3
        TableSpan7.RowIndex = 1
        TableSpan8.ColumnSpan = 3
        TableSpan9.ColumnIndex = 4
        TableSpan9.ColumnSpan = 2
        TableSpan9.RowIndex = 2
        TableSpan10.ColumnSpan = 6
        TableSpan10.RowIndex = 3
        ItemTemplate1.Spans.Add(TableSpan6)
        ItemTemplate1.Spans.Add(TableSpan7)
        ItemTemplate1.Spans.Add(TableSpan8)
        ItemTemplate1.Spans.Add(TableSpan9)
        ItemTemplate1.Spans.Add(TableSpan10)
        Me.tvProdutos.Templates.Add(ItemTemplate1)
        TableColumnDefinition20.Length.Value = 47.0R
        TableColumnDefinition21.Length.Value = 58.0R
        TableColumnDefinition22.Length.Value = 157.0R
        TableColumnDefinition23.Length.Value = 10.0R
        TableColumnDefinition24.Length.Value = 95.0R
        TableColumnDefinition25.Length.Value = 11.0R
        Me.tvProdutos.TileColumns.Add(TableColumnDefinition20)
        Me.tvProdutos.TileColumns.Add(TableColumnDefinition21)
        Me.tvProdutos.TileColumns.Add(TableColumnDefinition22)
        Me.tvProdutos.TileColumns.Add(TableColumnDefinition23)
        Me.tvProdutos.TileColumns.Add(TableColumnDefinition24)
        Me.tvProdutos.TileColumns.Add(TableColumnDefinition25)
        TableRowDefinition10.Length.Value = 54.0R
        TableRowDefinition11.Length.Value = 18.0R
        TableRowDefinition12.Length.Value = 36.0R
        TableRowDefinition13.Length.Value = 3.0R
        Me.tvProdutos.TileRows.Add(TableRowDefinition10)
        Me.tvProdutos.TileRows.Add(TableRowDefinition11)
        Me.tvProdutos.TileRows.Add(TableRowDefinition12)
        Me.tvProdutos.TileRows.Add(TableRowDefinition13)
        TableSpan11.ColumnIndex = 4
        TableSpan11.ColumnSpan = 2
        TableSpan11.RowIndex = 1
        TableSpan12.ColumnSpan = 3
        TableSpan12.RowIndex = 1
        TableSpan13.ColumnSpan = 3
        TableSpan14.ColumnIndex = 4
        TableSpan14.ColumnSpan = 2
        TableSpan14.RowIndex = 2
        TableSpan15.ColumnSpan = 6
        TableSpan15.RowIndex = 3
        Me.tvProdutos.TileSpans.Add(TableSpan11)
        Me.tvProdutos.TileSpans.Add(TableSpan12)
        Me.tvProdutos.TileSpans.Add(TableSpan13)
        Me.tvProdutos.TileSpans.Add(TableSpan14)
        Me.tvProdutos.TileSpans.Add(TableSpan15)
    End Sub

End Class
