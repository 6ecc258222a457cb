Partial Class frm_cadastro_produto

    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()


        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem5 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem7 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_produto))
        '
        'RibbonPageGroup3
        '
        RibbonPageGroup3.Name = "RibbonPageGroup3"
        RibbonPageGroup3.ShowCaptionButton = False
        '
        'RibbonPageGroup4
        '
        RibbonPageGroup4.AllowTextClipping = False
        RibbonPageGroup4.ItemLinks.Add(btnCombo)
        RibbonPageGroup4.Name = "RibbonPageGroup4"
        RibbonPageGroup4.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        RibbonStatusBar1.ItemLinks.Add(lblEmpresa)
        RibbonStatusBar1.ItemLinks.Add(barEditCadastroProdutos)
        RibbonStatusBar1.Location = New System.Drawing.Point(0, 704)
        RibbonStatusBar1.Name = "RibbonStatusBar1"
        RibbonStatusBar1.Ribbon = RibbonControl1
        RibbonStatusBar1.Size = New System.Drawing.Size(1008, 25)
        '
        'lcBase
        '
        lcBase.Controls.Add(pnlCampos)
        lcBase.Controls.Add(grpCtrlPesquisar)
        lcBase.Controls.Add(lblDescricao)
        lcBase.Controls.Add(grdControlProdutos)
        lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        lcBase.Location = New System.Drawing.Point(0, 98)
        lcBase.Name = "lcBase"
        lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(790, 74, 650, 400))
        lcBase.OptionsFocus.EnableAutoTabOrder = False
        lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        lcBase.Root = lcGrpBase
        lcBase.Size = New System.Drawing.Size(1008, 606)
        lcBase.TabIndex = 2
        lcBase.Text = "LayoutControl1"
        '
        'pnlCampos
        '
        pnlCampos.Appearance.BackColor = System.Drawing.Color.White
        pnlCampos.Appearance.Options.UseBackColor = True
        pnlCampos.Controls.Add(lcBasePnlCampos)
        pnlCampos.Location = New System.Drawing.Point(14, 14)
        pnlCampos.Name = "pnlCampos"
        pnlCampos.Size = New System.Drawing.Size(564, 578)
        pnlCampos.TabIndex = 25
        '
        'lcBasePnlCampos
        '
        lcBasePnlCampos.Controls.Add(cgrpCtrlDadosDoProduto)
        lcBasePnlCampos.Controls.Add(tabCadastroProdutos)
        lcBasePnlCampos.Dock = System.Windows.Forms.DockStyle.Fill
        lcBasePnlCampos.Location = New System.Drawing.Point(2, 2)
        lcBasePnlCampos.Name = "lcBasePnlCampos"
        lcBasePnlCampos.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(631, 437, 650, 400))
        lcBasePnlCampos.Root = lcGrpBasePnlCampos
        lcBasePnlCampos.Size = New System.Drawing.Size(560, 574)
        lcBasePnlCampos.TabIndex = 0
        lcBasePnlCampos.Text = "LayoutControl2"
        '
        'cgrpCtrlDadosDoProduto
        '
        cgrpCtrlDadosDoProduto.Appearance.BackColor = System.Drawing.Color.White
        cgrpCtrlDadosDoProduto.Appearance.Options.UseBackColor = True
        cgrpCtrlDadosDoProduto.CaptionImageOptions.Image = My.Resources.Resources.cardapio_16
        cgrpCtrlDadosDoProduto.Controls.Add(lcBaseGrpDadosProduto)
        cgrpCtrlDadosDoProduto.GroupStyle = DevExpress.Utils.GroupStyle.Light
        cgrpCtrlDadosDoProduto.Location = New System.Drawing.Point(12, 12)
        cgrpCtrlDadosDoProduto.Name = "cgrpCtrlDadosDoProduto"
        cgrpCtrlDadosDoProduto.Size = New System.Drawing.Size(536, 226)
        cgrpCtrlDadosDoProduto.TabIndex = 0
        cgrpCtrlDadosDoProduto.Text = "Dados do Produto"
        '
        'lcBaseGrpDadosProduto
        '
        lcBaseGrpDadosProduto.AllowCustomization = False
        lcBaseGrpDadosProduto.Controls.Add(chkDesativado)
        lcBaseGrpDadosProduto.Controls.Add(chkObservacao)
        lcBaseGrpDadosProduto.Controls.Add(btnAdicionaObservacao)
        lcBaseGrpDadosProduto.Controls.Add(cmbGrupoObservacao)
        lcBaseGrpDadosProduto.Controls.Add(txtTempoDePreparo)
        lcBaseGrpDadosProduto.Controls.Add(chkProdutoBalanca)
        lcBaseGrpDadosProduto.Controls.Add(btnExcluirFoto)
        lcBaseGrpDadosProduto.Controls.Add(txtGrupoProduto)
        lcBaseGrpDadosProduto.Controls.Add(btnCamera)
        lcBaseGrpDadosProduto.Controls.Add(chkEcommerce)
        lcBaseGrpDadosProduto.Controls.Add(btnAbrirCaminhoFoto)
        lcBaseGrpDadosProduto.Controls.Add(txtCodigoProduto)
        lcBaseGrpDadosProduto.Controls.Add(chkCobrarServico)
        lcBaseGrpDadosProduto.Controls.Add(pctImagemProduto)
        lcBaseGrpDadosProduto.Controls.Add(btnAdicionarSetorImpressao)
        lcBaseGrpDadosProduto.Controls.Add(chkServico)
        lcBaseGrpDadosProduto.Controls.Add(txtDescricaoProduto)
        lcBaseGrpDadosProduto.Controls.Add(chkProducao)
        lcBaseGrpDadosProduto.Controls.Add(txtPrecoProduto)
        lcBaseGrpDadosProduto.Controls.Add(chkEstoque)
        lcBaseGrpDadosProduto.Controls.Add(btnAdicionarUnidadeVenda)
        lcBaseGrpDadosProduto.Controls.Add(cmbSetorImpressao)
        lcBaseGrpDadosProduto.Controls.Add(txtCodigoBarrasProduto)
        lcBaseGrpDadosProduto.Controls.Add(cmbUnidadeDeVenda)
        lcBaseGrpDadosProduto.Controls.Add(btnGrupoSubgrupo)
        lcBaseGrpDadosProduto.Controls.Add(txtSubgrupoProduto)
        lcBaseGrpDadosProduto.Dock = System.Windows.Forms.DockStyle.Fill
        lcBaseGrpDadosProduto.Location = New System.Drawing.Point(2, 21)
        lcBaseGrpDadosProduto.Name = "lcBaseGrpDadosProduto"
        lcBaseGrpDadosProduto.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1045, 345, 650, 400))
        lcBaseGrpDadosProduto.OptionsFocus.EnableAutoTabOrder = False
        lcBaseGrpDadosProduto.OptionsView.ShareLookAndFeelWithChildren = False
        lcBaseGrpDadosProduto.Root = lcGrpBaseGrpDadosProduto
        lcBaseGrpDadosProduto.Size = New System.Drawing.Size(532, 203)
        lcBaseGrpDadosProduto.TabIndex = 0
        lcBaseGrpDadosProduto.Text = "LayoutControl2"
        '
        'chkDesativado
        '
        chkDesativado.Location = New System.Drawing.Point(479, 180)
        chkDesativado.MenuManager = Me.RibbonControl1
        chkDesativado.Name = "chkDesativado"
        chkDesativado.Properties.Caption = "Desativado"
        chkDesativado.Size = New System.Drawing.Size(49, 19)
        chkDesativado.TabIndex = 1006
        chkDesativado.ToolTip = "Desativa o produto para venda."
        '
        'chkObservacao
        '
        chkObservacao.Location = New System.Drawing.Point(395, 180)
        chkObservacao.MenuManager = Me.RibbonControl1
        chkObservacao.MinimumSize = New System.Drawing.Size(113, 0)
        chkObservacao.Name = "chkObservacao"
        chkObservacao.Properties.Caption = "Observação"
        chkObservacao.Size = New System.Drawing.Size(113, 19)
        chkObservacao.TabIndex = 1005
        '
        'btnAdicionaObservacao
        '
        btnAdicionaObservacao.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        btnAdicionaObservacao.Cursor = System.Windows.Forms.Cursors.Hand
        btnAdicionaObservacao.ImageOptions.Image = My.Resources.Resources.adicionar_novo_cadastro_16
        btnAdicionaObservacao.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        btnAdicionaObservacao.Location = New System.Drawing.Point(182, 148)
        btnAdicionaObservacao.Name = "btnAdicionaObservacao"
        btnAdicionaObservacao.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        btnAdicionaObservacao.Size = New System.Drawing.Size(30, 28)
        btnAdicionaObservacao.TabIndex = 1004
        btnAdicionaObservacao.TabStop = False
        '
        'cmbGrupoObservacao
        '
        cmbGrupoObservacao.EnterMoveNextControl = True
        cmbGrupoObservacao.Location = New System.Drawing.Point(4, 148)
        cmbGrupoObservacao.MenuManager = Me.RibbonControl1
        cmbGrupoObservacao.Name = "cmbGrupoObservacao"
        cmbGrupoObservacao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        cmbGrupoObservacao.Properties.AppearanceFocused.Options.UseBackColor = True
        cmbGrupoObservacao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbGrupoObservacao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbGrupoObservacao.Size = New System.Drawing.Size(174, 20)
        cmbGrupoObservacao.TabIndex = 9
        '
        'txtTempoDePreparo
        '
        txtTempoDePreparo.EnterMoveNextControl = True
        txtTempoDePreparo.Location = New System.Drawing.Point(379, 63)
        txtTempoDePreparo.MenuManager = Me.RibbonControl1
        txtTempoDePreparo.Name = "txtTempoDePreparo"
        txtTempoDePreparo.Properties.Appearance.Options.UseTextOptions = True
        txtTempoDePreparo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtTempoDePreparo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        txtTempoDePreparo.Properties.AppearanceFocused.Options.UseBackColor = True
        txtTempoDePreparo.Properties.MaxLength = 3
        txtTempoDePreparo.Size = New System.Drawing.Size(41, 20)
        ToolTipTitleItem1.Text = "Produtos"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Tempo estimado para preparo do produto em minutos."
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Cydarel"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        txtTempoDePreparo.SuperTip = SuperToolTip1
        txtTempoDePreparo.TabIndex = 5
        '
        'chkProdutoBalanca
        '
        chkProdutoBalanca.EnterMoveNextControl = True
        chkProdutoBalanca.Location = New System.Drawing.Point(320, 147)
        chkProdutoBalanca.MenuManager = Me.RibbonControl1
        chkProdutoBalanca.Name = "chkProdutoBalanca"
        chkProdutoBalanca.Properties.Caption = "Produto Balança"
        chkProdutoBalanca.Size = New System.Drawing.Size(100, 19)
        chkProdutoBalanca.TabIndex = 53
        '
        'btnExcluirFoto
        '
        btnExcluirFoto.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        btnExcluirFoto.Cursor = System.Windows.Forms.Cursors.Hand
        btnExcluirFoto.ImageOptions.Image = My.Resources.Resources.remover_imagem_botao16
        btnExcluirFoto.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        btnExcluirFoto.Location = New System.Drawing.Point(502, 151)
        btnExcluirFoto.Name = "btnExcluirFoto"
        btnExcluirFoto.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        btnExcluirFoto.Size = New System.Drawing.Size(26, 25)
        ToolTipTitleItem3.Text = "Exclusão"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Exclua a foto do cadastro do produto e click em Inserir/Alterar"
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Cydarel"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        btnExcluirFoto.SuperTip = SuperToolTip2
        btnExcluirFoto.TabIndex = 7
        btnExcluirFoto.TabStop = False
        '
        'txtGrupoProduto
        '
        txtGrupoProduto.EnterMoveNextControl = True
        txtGrupoProduto.Location = New System.Drawing.Point(4, 108)
        txtGrupoProduto.MenuManager = Me.RibbonControl1
        txtGrupoProduto.Name = "txtGrupoProduto"
        txtGrupoProduto.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        txtGrupoProduto.Properties.AppearanceDisabled.Options.UseForeColor = True
        txtGrupoProduto.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        txtGrupoProduto.Properties.AppearanceFocused.Options.UseBackColor = True
        txtGrupoProduto.Properties.ReadOnly = True
        txtGrupoProduto.Size = New System.Drawing.Size(75, 20)
        txtGrupoProduto.TabIndex = 6
        '
        'btnCamera
        '
        btnCamera.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        btnCamera.Cursor = System.Windows.Forms.Cursors.Hand
        btnCamera.ImageOptions.Image = My.Resources.Resources.webcam_botao_16
        btnCamera.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        btnCamera.Location = New System.Drawing.Point(468, 151)
        btnCamera.Name = "btnCamera"
        btnCamera.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        btnCamera.Size = New System.Drawing.Size(30, 25)
        ToolTipTitleItem5.Text = "Camera"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Tire uma foto a partir da sua camera conectada no seu computador"
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "Cydarel"
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem6)
        btnCamera.SuperTip = SuperToolTip3
        btnCamera.TabIndex = 6
        btnCamera.TabStop = False
        '
        'chkEcommerce
        '
        chkEcommerce.EnterMoveNextControl = True
        chkEcommerce.Location = New System.Drawing.Point(108, 180)
        chkEcommerce.MenuManager = Me.RibbonControl1
        chkEcommerce.Name = "chkEcommerce"
        chkEcommerce.Properties.Caption = "E-Commerce"
        chkEcommerce.Size = New System.Drawing.Size(80, 19)
        chkEcommerce.TabIndex = 12
        '
        'btnAbrirCaminhoFoto
        '
        btnAbrirCaminhoFoto.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        btnAbrirCaminhoFoto.Cursor = System.Windows.Forms.Cursors.Hand
        btnAbrirCaminhoFoto.ImageOptions.Image = My.Resources.Resources.adicionar_imagemBotao_16
        btnAbrirCaminhoFoto.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        btnAbrirCaminhoFoto.Location = New System.Drawing.Point(434, 151)
        btnAbrirCaminhoFoto.Name = "btnAbrirCaminhoFoto"
        btnAbrirCaminhoFoto.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        btnAbrirCaminhoFoto.Size = New System.Drawing.Size(30, 25)
        ToolTipTitleItem7.Text = "Arquivo"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Insira uma foto de um arquivo no seu computador "
        ToolTipTitleItem8.LeftIndent = 6
        ToolTipTitleItem8.Text = "Cydarel"
        SuperToolTip4.Items.Add(ToolTipTitleItem7)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipTitleItem8)
        btnAbrirCaminhoFoto.SuperTip = SuperToolTip4
        btnAbrirCaminhoFoto.TabIndex = 5
        btnAbrirCaminhoFoto.TabStop = False
        '
        'txtCodigoProduto
        '
        txtCodigoProduto.EnterMoveNextControl = True
        txtCodigoProduto.Location = New System.Drawing.Point(4, 20)
        txtCodigoProduto.MenuManager = Me.RibbonControl1
        txtCodigoProduto.Name = "txtCodigoProduto"
        txtCodigoProduto.Properties.Appearance.Options.UseTextOptions = True
        txtCodigoProduto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtCodigoProduto.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        txtCodigoProduto.Properties.AppearanceFocused.Options.UseBackColor = True
        txtCodigoProduto.Size = New System.Drawing.Size(60, 20)
        txtCodigoProduto.TabIndex = 1
        '
        'chkCobrarServico
        '
        chkCobrarServico.EnterMoveNextControl = True
        chkCobrarServico.Location = New System.Drawing.Point(4, 180)
        chkCobrarServico.Name = "chkCobrarServico"
        chkCobrarServico.Properties.Caption = "Cobrar Serviço"
        chkCobrarServico.Size = New System.Drawing.Size(100, 19)
        chkCobrarServico.TabIndex = 11
        '
        'pctImagemProduto
        '
        pctImagemProduto.Location = New System.Drawing.Point(434, 20)
        pctImagemProduto.MenuManager = Me.RibbonControl1
        pctImagemProduto.Name = "pctImagemProduto"
        pctImagemProduto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pctImagemProduto.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        pctImagemProduto.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        pctImagemProduto.Size = New System.Drawing.Size(94, 127)
        pctImagemProduto.TabIndex = 100
        '
        'btnAdicionarSetorImpressao
        '
        btnAdicionarSetorImpressao.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        btnAdicionarSetorImpressao.Cursor = System.Windows.Forms.Cursors.Hand
        btnAdicionarSetorImpressao.ImageOptions.Image = My.Resources.Resources.adicionar_novo_cadastro_16
        btnAdicionarSetorImpressao.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        btnAdicionarSetorImpressao.Location = New System.Drawing.Point(390, 108)
        btnAdicionarSetorImpressao.Name = "btnAdicionarSetorImpressao"
        btnAdicionarSetorImpressao.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        btnAdicionarSetorImpressao.Size = New System.Drawing.Size(30, 20)
        ToolTipTitleItem9.Text = "Cadastro de Produtos"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Adicionar um novo setor de Impressão."
        ToolTipTitleItem10.LeftIndent = 6
        ToolTipTitleItem10.Text = "Cydarel"
        SuperToolTip5.Items.Add(ToolTipTitleItem9)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5.Items.Add(ToolTipTitleItem10)
        btnAdicionarSetorImpressao.SuperTip = SuperToolTip5
        btnAdicionarSetorImpressao.TabIndex = 1002
        btnAdicionarSetorImpressao.TabStop = False
        '
        'chkServico
        '
        chkServico.EnterMoveNextControl = True
        chkServico.Location = New System.Drawing.Point(192, 180)
        chkServico.MenuManager = Me.RibbonControl1
        chkServico.Name = "chkServico"
        chkServico.Properties.Caption = "Serviço"
        chkServico.Size = New System.Drawing.Size(60, 19)
        chkServico.TabIndex = 13
        '
        'txtDescricaoProduto
        '
        txtDescricaoProduto.EnterMoveNextControl = True
        txtDescricaoProduto.Location = New System.Drawing.Point(68, 20)
        txtDescricaoProduto.MenuManager = Me.RibbonControl1
        txtDescricaoProduto.Name = "txtDescricaoProduto"
        txtDescricaoProduto.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        txtDescricaoProduto.Properties.AppearanceFocused.Options.UseBackColor = True
        txtDescricaoProduto.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        txtDescricaoProduto.Size = New System.Drawing.Size(292, 20)
        txtDescricaoProduto.TabIndex = 2
        '
        'chkProducao
        '
        chkProducao.EnterMoveNextControl = True
        chkProducao.Location = New System.Drawing.Point(256, 180)
        chkProducao.MenuManager = Me.RibbonControl1
        chkProducao.Name = "chkProducao"
        chkProducao.Properties.Caption = "Produção"
        chkProducao.Size = New System.Drawing.Size(70, 19)
        chkProducao.TabIndex = 14
        '
        'txtPrecoProduto
        '
        txtPrecoProduto.EnterMoveNextControl = True
        txtPrecoProduto.Location = New System.Drawing.Point(364, 20)
        txtPrecoProduto.MenuManager = Me.RibbonControl1
        txtPrecoProduto.Name = "txtPrecoProduto"
        txtPrecoProduto.Properties.Appearance.Options.UseTextOptions = True
        txtPrecoProduto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtPrecoProduto.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        txtPrecoProduto.Properties.AppearanceFocused.Options.UseBackColor = True
        txtPrecoProduto.Size = New System.Drawing.Size(56, 20)
        txtPrecoProduto.TabIndex = 3
        '
        'chkEstoque
        '
        chkEstoque.Location = New System.Drawing.Point(330, 180)
        chkEstoque.MenuManager = Me.RibbonControl1
        chkEstoque.Name = "chkEstoque"
        chkEstoque.Properties.Caption = "Estoque"
        chkEstoque.Size = New System.Drawing.Size(61, 19)
        chkEstoque.TabIndex = 15
        '
        'btnAdicionarUnidadeVenda
        '
        btnAdicionarUnidadeVenda.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        btnAdicionarUnidadeVenda.Cursor = System.Windows.Forms.Cursors.Hand
        btnAdicionarUnidadeVenda.ImageOptions.Image = My.Resources.Resources.adicionar_novo_cadastro_16
        btnAdicionarUnidadeVenda.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        btnAdicionarUnidadeVenda.Location = New System.Drawing.Point(286, 148)
        btnAdicionarUnidadeVenda.Name = "btnAdicionarUnidadeVenda"
        btnAdicionarUnidadeVenda.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        btnAdicionarUnidadeVenda.Size = New System.Drawing.Size(30, 28)
        ToolTipTitleItem11.Text = "Cadastro de Produtos"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Adicionar uma nova unidade de vendas."
        ToolTipTitleItem12.LeftIndent = 6
        ToolTipTitleItem12.Text = "Cydarel"
        SuperToolTip6.Items.Add(ToolTipTitleItem11)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip6.Items.Add(ToolTipTitleItem12)
        btnAdicionarUnidadeVenda.SuperTip = SuperToolTip6
        btnAdicionarUnidadeVenda.TabIndex = 1003
        btnAdicionarUnidadeVenda.TabStop = False
        '
        'cmbSetorImpressao
        '
        cmbSetorImpressao.EnterMoveNextControl = True
        cmbSetorImpressao.Location = New System.Drawing.Point(286, 108)
        cmbSetorImpressao.MenuManager = Me.RibbonControl1
        cmbSetorImpressao.Name = "cmbSetorImpressao"
        cmbSetorImpressao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        cmbSetorImpressao.Properties.AppearanceFocused.Options.UseBackColor = True
        cmbSetorImpressao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbSetorImpressao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSetorImpressao.Size = New System.Drawing.Size(100, 20)
        cmbSetorImpressao.TabIndex = 8
        '
        'txtCodigoBarrasProduto
        '
        txtCodigoBarrasProduto.EnterMoveNextControl = True
        txtCodigoBarrasProduto.Location = New System.Drawing.Point(4, 63)
        txtCodigoBarrasProduto.MenuManager = Me.RibbonControl1
        txtCodigoBarrasProduto.Name = "txtCodigoBarrasProduto"
        txtCodigoBarrasProduto.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        txtCodigoBarrasProduto.Properties.AppearanceFocused.Options.UseBackColor = True
        txtCodigoBarrasProduto.Size = New System.Drawing.Size(371, 20)
        txtCodigoBarrasProduto.TabIndex = 4
        '
        'cmbUnidadeDeVenda
        '
        cmbUnidadeDeVenda.EnterMoveNextControl = True
        cmbUnidadeDeVenda.Location = New System.Drawing.Point(216, 148)
        cmbUnidadeDeVenda.MenuManager = Me.RibbonControl1
        cmbUnidadeDeVenda.Name = "cmbUnidadeDeVenda"
        cmbUnidadeDeVenda.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        cmbUnidadeDeVenda.Properties.AppearanceFocused.Options.UseBackColor = True
        cmbUnidadeDeVenda.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbUnidadeDeVenda.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbUnidadeDeVenda.Size = New System.Drawing.Size(66, 20)
        cmbUnidadeDeVenda.TabIndex = 10
        '
        'btnGrupoSubgrupo
        '
        btnGrupoSubgrupo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        btnGrupoSubgrupo.Cursor = System.Windows.Forms.Cursors.Hand
        btnGrupoSubgrupo.ImageOptions.Image = CType(resources.GetObject("btnGrupoSubgrupo.ImageOptions.Image"), System.Drawing.Image)
        btnGrupoSubgrupo.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        btnGrupoSubgrupo.Location = New System.Drawing.Point(83, 92)
        btnGrupoSubgrupo.Name = "btnGrupoSubgrupo"
        btnGrupoSubgrupo.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        btnGrupoSubgrupo.Size = New System.Drawing.Size(36, 36)
        ToolTipTitleItem13.Text = "Cadastro de Produtos"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Adicionar Grupo e Subgrupo."
        ToolTipTitleItem14.LeftIndent = 6
        ToolTipTitleItem14.Text = "Cydarel"
        SuperToolTip7.Items.Add(ToolTipTitleItem13)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip7.Items.Add(ToolTipTitleItem14)
        btnGrupoSubgrupo.SuperTip = SuperToolTip7
        btnGrupoSubgrupo.TabIndex = 1001
        btnGrupoSubgrupo.TabStop = False
        '
        'txtSubgrupoProduto
        '
        txtSubgrupoProduto.Enabled = False
        txtSubgrupoProduto.EnterMoveNextControl = True
        txtSubgrupoProduto.Location = New System.Drawing.Point(123, 108)
        txtSubgrupoProduto.MenuManager = Me.RibbonControl1
        txtSubgrupoProduto.Name = "txtSubgrupoProduto"
        txtSubgrupoProduto.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        txtSubgrupoProduto.Properties.AppearanceDisabled.Options.UseForeColor = True
        txtSubgrupoProduto.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        txtSubgrupoProduto.Properties.AppearanceFocused.Options.UseBackColor = True
        txtSubgrupoProduto.Size = New System.Drawing.Size(159, 20)
        txtSubgrupoProduto.TabIndex = 7
        '
        'lcGrpBaseGrpDadosProduto
        '
        lcGrpBaseGrpDadosProduto.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        lcGrpBaseGrpDadosProduto.GroupBordersVisible = False
        lcGrpBaseGrpDadosProduto.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem15, lciTxtCodigoProduto, lciDescricaoProduto, lciTxtPrecoProduto, LayoutControlItem16, LayoutControlItem14, LayoutControlItem13, lciPctImagemProduto, LayoutControlItem7, LayoutControlItem8, LayoutControlItem9, lciTxtCodigoReferencia, lciTempoDePreparo, lciTxtGrupoProduto, lciBtnGrupoSubgrupo, lciTxtSubgrupoProduto, lciCmbSetorImpressao, lciBtnAdicionarSetorImpressao, lciCmbUnidadeVenda, lciBtnAdicionarUnidadeVenda, LayoutControlItem12, lciBtnAdicionarGrupoObservacao, lciComboGrupoDeObservacao, EmptySpaceItem6, lciChkProdutoBalanca, lciChkObservacao, lciDesativado})
        lcGrpBaseGrpDadosProduto.Name = "Root"
        lcGrpBaseGrpDadosProduto.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        lcGrpBaseGrpDadosProduto.Size = New System.Drawing.Size(532, 203)
        lcGrpBaseGrpDadosProduto.TextVisible = False
        '
        'LayoutControlItem15
        '
        LayoutControlItem15.Control = chkCobrarServico
        LayoutControlItem15.Location = New System.Drawing.Point(0, 176)
        LayoutControlItem15.MaxSize = New System.Drawing.Size(104, 23)
        LayoutControlItem15.MinSize = New System.Drawing.Size(104, 23)
        LayoutControlItem15.Name = "LayoutControlItem15"
        LayoutControlItem15.Size = New System.Drawing.Size(104, 23)
        LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        LayoutControlItem15.TextVisible = False
        '
        'lciTxtCodigoProduto
        '
        lciTxtCodigoProduto.Control = txtCodigoProduto
        lciTxtCodigoProduto.Location = New System.Drawing.Point(0, 0)
        lciTxtCodigoProduto.MaxSize = New System.Drawing.Size(64, 0)
        lciTxtCodigoProduto.MinSize = New System.Drawing.Size(64, 40)
        lciTxtCodigoProduto.Name = "lciTxtCodigoProduto"
        lciTxtCodigoProduto.Size = New System.Drawing.Size(64, 43)
        lciTxtCodigoProduto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciTxtCodigoProduto.Text = "Código*"
        lciTxtCodigoProduto.TextLocation = DevExpress.Utils.Locations.Top
        lciTxtCodigoProduto.TextSize = New System.Drawing.Size(195, 13)
        '
        'lciDescricaoProduto
        '
        lciDescricaoProduto.Control = txtDescricaoProduto
        lciDescricaoProduto.Location = New System.Drawing.Point(64, 0)
        lciDescricaoProduto.MinSize = New System.Drawing.Size(3, 40)
        lciDescricaoProduto.Name = "lciDescricaoProduto"
        lciDescricaoProduto.Size = New System.Drawing.Size(296, 43)
        lciDescricaoProduto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciDescricaoProduto.Text = "Descrição*"
        lciDescricaoProduto.TextLocation = DevExpress.Utils.Locations.Top
        lciDescricaoProduto.TextSize = New System.Drawing.Size(195, 13)
        '
        'lciTxtPrecoProduto
        '
        lciTxtPrecoProduto.Control = txtPrecoProduto
        lciTxtPrecoProduto.Location = New System.Drawing.Point(360, 0)
        lciTxtPrecoProduto.MaxSize = New System.Drawing.Size(60, 0)
        lciTxtPrecoProduto.MinSize = New System.Drawing.Size(60, 40)
        lciTxtPrecoProduto.Name = "lciTxtPrecoProduto"
        lciTxtPrecoProduto.Size = New System.Drawing.Size(60, 43)
        lciTxtPrecoProduto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciTxtPrecoProduto.Text = "Preço*"
        lciTxtPrecoProduto.TextLocation = DevExpress.Utils.Locations.Top
        lciTxtPrecoProduto.TextSize = New System.Drawing.Size(195, 13)
        '
        'LayoutControlItem16
        '
        LayoutControlItem16.Control = chkEcommerce
        LayoutControlItem16.Location = New System.Drawing.Point(104, 176)
        LayoutControlItem16.MaxSize = New System.Drawing.Size(84, 23)
        LayoutControlItem16.MinSize = New System.Drawing.Size(84, 23)
        LayoutControlItem16.Name = "LayoutControlItem16"
        LayoutControlItem16.Size = New System.Drawing.Size(84, 23)
        LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem14
        '
        LayoutControlItem14.Control = chkServico
        LayoutControlItem14.Location = New System.Drawing.Point(188, 176)
        LayoutControlItem14.MaxSize = New System.Drawing.Size(64, 23)
        LayoutControlItem14.MinSize = New System.Drawing.Size(64, 23)
        LayoutControlItem14.Name = "LayoutControlItem14"
        LayoutControlItem14.Size = New System.Drawing.Size(64, 23)
        LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem13
        '
        LayoutControlItem13.Control = chkProducao
        LayoutControlItem13.Location = New System.Drawing.Point(252, 176)
        LayoutControlItem13.MaxSize = New System.Drawing.Size(74, 23)
        LayoutControlItem13.MinSize = New System.Drawing.Size(74, 23)
        LayoutControlItem13.Name = "LayoutControlItem13"
        LayoutControlItem13.Size = New System.Drawing.Size(74, 23)
        LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        LayoutControlItem13.TextVisible = False
        '
        'lciPctImagemProduto
        '
        lciPctImagemProduto.Control = pctImagemProduto
        lciPctImagemProduto.Location = New System.Drawing.Point(430, 0)
        lciPctImagemProduto.MaxSize = New System.Drawing.Size(98, 0)
        lciPctImagemProduto.MinSize = New System.Drawing.Size(98, 40)
        lciPctImagemProduto.Name = "lciPctImagemProduto"
        lciPctImagemProduto.Size = New System.Drawing.Size(98, 147)
        lciPctImagemProduto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciPctImagemProduto.Text = "Foto Produto"
        lciPctImagemProduto.TextLocation = DevExpress.Utils.Locations.Top
        lciPctImagemProduto.TextSize = New System.Drawing.Size(195, 13)
        '
        'LayoutControlItem7
        '
        LayoutControlItem7.Control = btnAbrirCaminhoFoto
        LayoutControlItem7.Location = New System.Drawing.Point(430, 147)
        LayoutControlItem7.MaxSize = New System.Drawing.Size(34, 0)
        LayoutControlItem7.MinSize = New System.Drawing.Size(34, 24)
        LayoutControlItem7.Name = "LayoutControlItem7"
        LayoutControlItem7.Size = New System.Drawing.Size(34, 29)
        LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem8
        '
        LayoutControlItem8.Control = btnCamera
        LayoutControlItem8.Location = New System.Drawing.Point(464, 147)
        LayoutControlItem8.MaxSize = New System.Drawing.Size(34, 29)
        LayoutControlItem8.MinSize = New System.Drawing.Size(34, 29)
        LayoutControlItem8.Name = "LayoutControlItem8"
        LayoutControlItem8.Size = New System.Drawing.Size(34, 29)
        LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem9
        '
        LayoutControlItem9.Control = btnExcluirFoto
        LayoutControlItem9.Location = New System.Drawing.Point(498, 147)
        LayoutControlItem9.MaxSize = New System.Drawing.Size(30, 29)
        LayoutControlItem9.MinSize = New System.Drawing.Size(30, 29)
        LayoutControlItem9.Name = "LayoutControlItem9"
        LayoutControlItem9.Size = New System.Drawing.Size(30, 29)
        LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        LayoutControlItem9.TextVisible = False
        '
        'lciTxtCodigoReferencia
        '
        lciTxtCodigoReferencia.Control = txtCodigoBarrasProduto
        lciTxtCodigoReferencia.Location = New System.Drawing.Point(0, 43)
        lciTxtCodigoReferencia.MinSize = New System.Drawing.Size(3, 40)
        lciTxtCodigoReferencia.Name = "lciTxtCodigoReferencia"
        lciTxtCodigoReferencia.Size = New System.Drawing.Size(375, 45)
        lciTxtCodigoReferencia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciTxtCodigoReferencia.Text = "Código de Referência / Código de Barras"
        lciTxtCodigoReferencia.TextLocation = DevExpress.Utils.Locations.Top
        lciTxtCodigoReferencia.TextSize = New System.Drawing.Size(195, 13)
        '
        'lciTempoDePreparo
        '
        lciTempoDePreparo.Control = txtTempoDePreparo
        lciTempoDePreparo.Location = New System.Drawing.Point(375, 43)
        lciTempoDePreparo.MaxSize = New System.Drawing.Size(45, 0)
        lciTempoDePreparo.MinSize = New System.Drawing.Size(45, 40)
        lciTempoDePreparo.Name = "lciTempoDePreparo"
        lciTempoDePreparo.Size = New System.Drawing.Size(45, 45)
        lciTempoDePreparo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciTempoDePreparo.Text = "Preparo"
        lciTempoDePreparo.TextLocation = DevExpress.Utils.Locations.Top
        lciTempoDePreparo.TextSize = New System.Drawing.Size(195, 13)
    End Sub
End Class
