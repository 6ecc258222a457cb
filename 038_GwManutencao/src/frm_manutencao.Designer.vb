Partial Class frm_manutencao
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_manutencao))
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnAlterarIdLoja = New DevExpress.XtraBars.BarButtonItem()
        Me.btnEnvioCardapio = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImportacaoProdutos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnIntegracaoVersaoAtual = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAtualizaDashBoard = New DevExpress.XtraBars.BarButtonItem()
        Me.btnBaixaEstoqueManual = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMigracaoClientes = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAjusteValorServico = New DevExpress.XtraBars.BarButtonItem()
        Me.btnEditarValoresConciliacaoCaixa = New DevExpress.XtraBars.BarButtonItem()
        Me.btnModulacaoNovaVersao = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.btnAberturaModulacao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFaturamentoModulacao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnProdutosExcluidosModulacao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnModulacaoNfeEmitidas = New DevExpress.XtraBars.BarButtonItem()
        Me.btnModulacaoImgProduto = New DevExpress.XtraBars.BarButtonItem()
        Me.btnModulacaoClientes = New DevExpress.XtraBars.BarButtonItem()
        Me.btnModulaHistoricoDelivery = New DevExpress.XtraBars.BarButtonItem()
        Me.btnModulacaoRecebMov = New DevExpress.XtraBars.BarButtonItem()
        Me.btnModulacaoPendura = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSaldoPendura = New DevExpress.XtraBars.BarButtonItem()
        Me.btnIfood = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSetorCardapio = New DevExpress.XtraBars.BarButtonItem()
        Me.btnReenviarFechamento = New DevExpress.XtraBars.BarButtonItem()
        Me.barEditProgresso = New DevExpress.XtraBars.BarEditItem()
        Me.pgbProgresso = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.btnImportacaoBd = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnModulaRevenda = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAjusteAniversario = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAtualizarIdRevendaLicenca = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnBiExportacao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDeleteRegistroVersaoAntiga = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImpBancoDados = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImpLicenca = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDeletarFechamentos = New DevExpress.XtraBars.BarButtonItem()
        Me.BtnDeletarLoja = New DevExpress.XtraBars.BarButtonItem()
        Me.btn_reparar_extended = New DevExpress.XtraBars.BarButtonItem()
        Me.BtnImportLicenca = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCopiaProdutos = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTaxaDelivery = New DevExpress.XtraBars.BarButtonItem()
        Me.btnRecuperarNfe = New DevExpress.XtraBars.BarButtonItem()
        Me.btnModularTransferencia = New DevExpress.XtraBars.BarButtonItem()
        Me.btnRecupararSat = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImpPlanoContas = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImpEmpresas = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem()
        Me.btnTriggerAtivar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTriggerDesativar = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup12 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup18 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup17 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup13 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup19 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpRevenda = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup14 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup16 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup20 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup23 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup28 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup21 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup22 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.pagProvedor = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup15 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage3 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage4 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup7 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage5 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup8 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup9 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup10 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup11 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup25 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage6 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup24 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rbRecuperarSat = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.Importação = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup26 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup27 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.txtLog = New DevExpress.XtraEditors.MemoEdit()
        Me.RibbonPageGroup29 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.btnInutulizarNFCe = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pgbProgresso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLog.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnAlterarIdLoja, Me.btnEnvioCardapio, Me.btnImportacaoProdutos, Me.btnIntegracaoVersaoAtual, Me.btnAtualizaDashBoard, Me.btnBaixaEstoqueManual, Me.btnMigracaoClientes, Me.btnAjusteValorServico, Me.btnEditarValoresConciliacaoCaixa, Me.btnModulacaoNovaVersao, Me.BarSubItem1, Me.btnFaturamentoModulacao, Me.btnAberturaModulacao, Me.btnProdutosExcluidosModulacao, Me.btnModulacaoNfeEmitidas, Me.btnModulacaoImgProduto, Me.btnModulacaoClientes, Me.btnReenviarFechamento, Me.btnModulaHistoricoDelivery, Me.barEditProgresso, Me.btnImportacaoBd, Me.BarButtonItem1, Me.btnModulacaoRecebMov, Me.btnModulaRevenda, Me.btnAjusteAniversario, Me.btnAtualizarIdRevendaLicenca, Me.BarButtonItem2, Me.btnBiExportacao, Me.btnDeleteRegistroVersaoAntiga, Me.btnImpBancoDados, Me.btnImpLicenca, Me.btnDeletarFechamentos, Me.BtnDeletarLoja, Me.btn_reparar_extended, Me.BtnImportLicenca, Me.btnCopiaProdutos, Me.BarButtonItem3, Me.BarButtonItem4, Me.btnTaxaDelivery, Me.btnRecuperarNfe, Me.btnModularTransferencia, Me.btnRecupararSat, Me.btnImpPlanoContas, Me.btnImpEmpresas, Me.btnModulacaoPendura, Me.btnSaldoPendura, Me.btnIfood, Me.btnSetorCardapio, Me.BarSubItem2, Me.btnTriggerAtivar, Me.btnTriggerDesativar, Me.btnInutulizarNFCe})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 56
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1, Me.RibbonPage2, Me.pagProvedor, Me.RibbonPage3, Me.RibbonPage4, Me.RibbonPage5, Me.RibbonPage6, Me.Importação})
        Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.pgbProgresso})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowDisplayOptionsMenuButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersInFormCaption = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Hide
        Me.RibbonControl1.ShowQatLocationSelector = False
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1546, 114)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnAlterarIdLoja
        '
        Me.btnAlterarIdLoja.Caption = "Alterar Id" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "da Loja"
        Me.btnAlterarIdLoja.Id = 1
        Me.btnAlterarIdLoja.ImageOptions.Image = CType(resources.GetObject("btnAlterarIdLoja.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAlterarIdLoja.ImageOptions.LargeImage = CType(resources.GetObject("btnAlterarIdLoja.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnAlterarIdLoja.Name = "btnAlterarIdLoja"
        '
        'btnEnvioCardapio
        '
        Me.btnEnvioCardapio.Caption = "Enviar Cardápio" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "para o Provedor"
        Me.btnEnvioCardapio.Id = 2
        Me.btnEnvioCardapio.ImageOptions.Image = CType(resources.GetObject("btnEnvioCardapio.ImageOptions.Image"), System.Drawing.Image)
        Me.btnEnvioCardapio.ImageOptions.LargeImage = CType(resources.GetObject("btnEnvioCardapio.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnEnvioCardapio.Name = "btnEnvioCardapio"
        '
        'btnImportacaoProdutos
        '
        Me.btnImportacaoProdutos.Caption = "Importação de" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Produtos"
        Me.btnImportacaoProdutos.Id = 3
        Me.btnImportacaoProdutos.ImageOptions.Image = CType(resources.GetObject("btnImportacaoProdutos.ImageOptions.Image"), System.Drawing.Image)
        Me.btnImportacaoProdutos.ImageOptions.LargeImage = CType(resources.GetObject("btnImportacaoProdutos.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnImportacaoProdutos.Name = "btnImportacaoProdutos"
        '
        'btnIntegracaoVersaoAtual
        '
        Me.btnIntegracaoVersaoAtual.Caption = "Integração" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Versão Atual"
        Me.btnIntegracaoVersaoAtual.Id = 4
        Me.btnIntegracaoVersaoAtual.ImageOptions.Image = CType(resources.GetObject("btnIntegracaoVersaoAtual.ImageOptions.Image"), System.Drawing.Image)
        Me.btnIntegracaoVersaoAtual.ImageOptions.LargeImage = CType(resources.GetObject("btnIntegracaoVersaoAtual.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnIntegracaoVersaoAtual.Name = "btnIntegracaoVersaoAtual"
        '
        'btnAtualizaDashBoard
        '
        Me.btnAtualizaDashBoard.Caption = "Atualizar " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "DashBoard"
        Me.btnAtualizaDashBoard.Id = 5
        Me.btnAtualizaDashBoard.ImageOptions.Image = CType(resources.GetObject("btnAtualizaDashBoard.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAtualizaDashBoard.ImageOptions.LargeImage = CType(resources.GetObject("btnAtualizaDashBoard.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnAtualizaDashBoard.Name = "btnAtualizaDashBoard"
        '
        'btnBaixaEstoqueManual
        '
        Me.btnBaixaEstoqueManual.Caption = "Baixa de Estoque" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Manual"
        Me.btnBaixaEstoqueManual.Id = 6
        Me.btnBaixaEstoqueManual.ImageOptions.Image = CType(resources.GetObject("btnBaixaEstoqueManual.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBaixaEstoqueManual.ImageOptions.LargeImage = CType(resources.GetObject("btnBaixaEstoqueManual.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnBaixaEstoqueManual.Name = "btnBaixaEstoqueManual"
        '
        'btnMigracaoClientes
        '
        Me.btnMigracaoClientes.Caption = "Delivery" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Clientes"
        Me.btnMigracaoClientes.Id = 7
        Me.btnMigracaoClientes.ImageOptions.Image = CType(resources.GetObject("btnMigracaoClientes.ImageOptions.Image"), System.Drawing.Image)
        Me.btnMigracaoClientes.ImageOptions.LargeImage = CType(resources.GetObject("btnMigracaoClientes.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnMigracaoClientes.Name = "btnMigracaoClientes"
        '
        'btnAjusteValorServico
        '
        Me.btnAjusteValorServico.Caption = "Ajustar Valor " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "do Serviço"
        Me.btnAjusteValorServico.Id = 8
        Me.btnAjusteValorServico.ImageOptions.Image = CType(resources.GetObject("btnAjusteValorServico.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAjusteValorServico.ImageOptions.LargeImage = CType(resources.GetObject("btnAjusteValorServico.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnAjusteValorServico.Name = "btnAjusteValorServico"
        '
        'btnEditarValoresConciliacaoCaixa
        '
        Me.btnEditarValoresConciliacaoCaixa.Caption = "Editar Valores" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Conciliação de Caixa"
        Me.btnEditarValoresConciliacaoCaixa.Id = 9
        Me.btnEditarValoresConciliacaoCaixa.ImageOptions.Image = CType(resources.GetObject("btnEditarValoresConciliacaoCaixa.ImageOptions.Image"), System.Drawing.Image)
        Me.btnEditarValoresConciliacaoCaixa.ImageOptions.LargeImage = CType(resources.GetObject("btnEditarValoresConciliacaoCaixa.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnEditarValoresConciliacaoCaixa.Name = "btnEditarValoresConciliacaoCaixa"
        '
        'btnModulacaoNovaVersao
        '
        Me.btnModulacaoNovaVersao.Caption = "Modulação Nova" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Versão"
        Me.btnModulacaoNovaVersao.Id = 10
        Me.btnModulacaoNovaVersao.ImageOptions.Image = CType(resources.GetObject("btnModulacaoNovaVersao.ImageOptions.Image"), System.Drawing.Image)
        Me.btnModulacaoNovaVersao.ImageOptions.LargeImage = CType(resources.GetObject("btnModulacaoNovaVersao.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnModulacaoNovaVersao.Name = "btnModulacaoNovaVersao"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Modulação Por" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Módulo"
        Me.BarSubItem1.Id = 11
        Me.BarSubItem1.ImageOptions.Image = CType(resources.GetObject("BarSubItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnAberturaModulacao), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFaturamentoModulacao), New DevExpress.XtraBars.LinkPersistInfo(Me.btnProdutosExcluidosModulacao), New DevExpress.XtraBars.LinkPersistInfo(Me.btnModulacaoNfeEmitidas), New DevExpress.XtraBars.LinkPersistInfo(Me.btnModulacaoImgProduto), New DevExpress.XtraBars.LinkPersistInfo(Me.btnModulacaoClientes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnModulaHistoricoDelivery), New DevExpress.XtraBars.LinkPersistInfo(Me.btnModulacaoRecebMov), New DevExpress.XtraBars.LinkPersistInfo(Me.btnModulacaoPendura), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSaldoPendura), New DevExpress.XtraBars.LinkPersistInfo(Me.btnIfood), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSetorCardapio)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'btnAberturaModulacao
        '
        Me.btnAberturaModulacao.Caption = "Abertura de Caixa"
        Me.btnAberturaModulacao.Id = 13
        Me.btnAberturaModulacao.Name = "btnAberturaModulacao"
        '
        'btnFaturamentoModulacao
        '
        Me.btnFaturamentoModulacao.Caption = "Faturamento"
        Me.btnFaturamentoModulacao.Id = 12
        Me.btnFaturamentoModulacao.Name = "btnFaturamentoModulacao"
        '
        'btnProdutosExcluidosModulacao
        '
        Me.btnProdutosExcluidosModulacao.Caption = "Produtos Excluídos"
        Me.btnProdutosExcluidosModulacao.Id = 14
        Me.btnProdutosExcluidosModulacao.Name = "btnProdutosExcluidosModulacao"
        '
        'btnModulacaoNfeEmitidas
        '
        Me.btnModulacaoNfeEmitidas.Caption = "Notas Fiscais Emitidas"
        Me.btnModulacaoNfeEmitidas.Id = 15
        Me.btnModulacaoNfeEmitidas.Name = "btnModulacaoNfeEmitidas"
        '
        'btnModulacaoImgProduto
        '
        Me.btnModulacaoImgProduto.Caption = "Imagens de Produtos"
        Me.btnModulacaoImgProduto.Id = 16
        Me.btnModulacaoImgProduto.Name = "btnModulacaoImgProduto"
        '
        'btnModulacaoClientes
        '
        Me.btnModulacaoClientes.Caption = "Clientes"
        Me.btnModulacaoClientes.Id = 17
        Me.btnModulacaoClientes.Name = "btnModulacaoClientes"
        '
        'btnModulaHistoricoDelivery
        '
        Me.btnModulaHistoricoDelivery.Caption = "Obs historico Pedidos Delivery"
        Me.btnModulaHistoricoDelivery.Id = 19
        Me.btnModulaHistoricoDelivery.Name = "btnModulaHistoricoDelivery"
        '
        'btnModulacaoRecebMov
        '
        Me.btnModulacaoRecebMov.Caption = "Faturamento Recebimento Mov"
        Me.btnModulacaoRecebMov.Id = 23
        Me.btnModulacaoRecebMov.Name = "btnModulacaoRecebMov"
        '
        'btnModulacaoPendura
        '
        Me.btnModulacaoPendura.Caption = "Penduras"
        Me.btnModulacaoPendura.Id = 48
        Me.btnModulacaoPendura.Name = "btnModulacaoPendura"
        '
        'btnSaldoPendura
        '
        Me.btnSaldoPendura.Caption = "Saldo da Pendura"
        Me.btnSaldoPendura.Id = 49
        Me.btnSaldoPendura.Name = "btnSaldoPendura"
        '
        'btnIfood
        '
        Me.btnIfood.Caption = "Ifood"
        Me.btnIfood.Id = 50
        Me.btnIfood.Name = "btnIfood"
        '
        'btnSetorCardapio
        '
        Me.btnSetorCardapio.Caption = "Setor de Cardápio"
        Me.btnSetorCardapio.Id = 51
        Me.btnSetorCardapio.Name = "btnSetorCardapio"
        '
        'btnReenviarFechamento
        '
        Me.btnReenviarFechamento.Caption = "Reenviar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Fechamentos"
        Me.btnReenviarFechamento.Id = 18
        Me.btnReenviarFechamento.ImageOptions.Image = CType(resources.GetObject("btnReenviarFechamento.ImageOptions.Image"), System.Drawing.Image)
        Me.btnReenviarFechamento.ImageOptions.LargeImage = CType(resources.GetObject("btnReenviarFechamento.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnReenviarFechamento.Name = "btnReenviarFechamento"
        '
        'barEditProgresso
        '
        Me.barEditProgresso.Caption = "BarEditItem1"
        Me.barEditProgresso.Edit = Me.pgbProgresso
        Me.barEditProgresso.Id = 20
        Me.barEditProgresso.Name = "barEditProgresso"
        Me.barEditProgresso.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'pgbProgresso
        '
        Me.pgbProgresso.Name = "pgbProgresso"
        Me.pgbProgresso.Step = 1
        '
        'btnImportacaoBd
        '
        Me.btnImportacaoBd.Caption = "Importação de" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Banco de Dados"
        Me.btnImportacaoBd.Id = 21
        Me.btnImportacaoBd.ImageOptions.Image = CType(resources.GetObject("btnImportacaoBd.ImageOptions.Image"), System.Drawing.Image)
        Me.btnImportacaoBd.ImageOptions.LargeImage = CType(resources.GetObject("btnImportacaoBd.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnImportacaoBd.Name = "btnImportacaoBd"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "BarButtonItem1"
        Me.BarButtonItem1.Id = 22
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'btnModulaRevenda
        '
        Me.btnModulaRevenda.Caption = "Modular" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Revenda"
        Me.btnModulaRevenda.Id = 24
        Me.btnModulaRevenda.ImageOptions.Image = CType(resources.GetObject("btnModulaRevenda.ImageOptions.Image"), System.Drawing.Image)
        Me.btnModulaRevenda.ImageOptions.LargeImage = CType(resources.GetObject("btnModulaRevenda.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnModulaRevenda.Name = "btnModulaRevenda"
        '
        'btnAjusteAniversario
        '
        Me.btnAjusteAniversario.Caption = "Ajuste Data" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Aniversário e" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Histórico de Pedidos"
        Me.btnAjusteAniversario.Id = 25
        Me.btnAjusteAniversario.ImageOptions.Image = CType(resources.GetObject("btnAjusteAniversario.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAjusteAniversario.ImageOptions.LargeImage = CType(resources.GetObject("btnAjusteAniversario.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnAjusteAniversario.Name = "btnAjusteAniversario"
        '
        'btnAtualizarIdRevendaLicenca
        '
        Me.btnAtualizarIdRevendaLicenca.Caption = "Atualizar Revendas" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Nas Licenças"
        Me.btnAtualizarIdRevendaLicenca.Id = 26
        Me.btnAtualizarIdRevendaLicenca.ImageOptions.Image = CType(resources.GetObject("btnAtualizarIdRevendaLicenca.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAtualizarIdRevendaLicenca.ImageOptions.LargeImage = CType(resources.GetObject("btnAtualizarIdRevendaLicenca.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnAtualizarIdRevendaLicenca.Name = "btnAtualizarIdRevendaLicenca"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "BarButtonItem2"
        Me.BarButtonItem2.Id = 28
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'btnBiExportacao
        '
        Me.btnBiExportacao.Caption = "Exportação de" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Dados BI"
        Me.btnBiExportacao.Id = 29
        Me.btnBiExportacao.ImageOptions.Image = CType(resources.GetObject("btnBiExportacao.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBiExportacao.ImageOptions.LargeImage = CType(resources.GetObject("btnBiExportacao.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnBiExportacao.Name = "btnBiExportacao"
        '
        'btnDeleteRegistroVersaoAntiga
        '
        Me.btnDeleteRegistroVersaoAntiga.Caption = "Deletar Registros Antigos"
        Me.btnDeleteRegistroVersaoAntiga.Id = 30
        Me.btnDeleteRegistroVersaoAntiga.ImageOptions.Image = CType(resources.GetObject("btnDeleteRegistroVersaoAntiga.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDeleteRegistroVersaoAntiga.ImageOptions.LargeImage = CType(resources.GetObject("btnDeleteRegistroVersaoAntiga.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnDeleteRegistroVersaoAntiga.Name = "btnDeleteRegistroVersaoAntiga"
        '
        'btnImpBancoDados
        '
        Me.btnImpBancoDados.Caption = "Imp. Banco de Dados"
        Me.btnImpBancoDados.Id = 31
        Me.btnImpBancoDados.ImageOptions.Image = CType(resources.GetObject("btnImpBancoDados.ImageOptions.Image"), System.Drawing.Image)
        Me.btnImpBancoDados.ImageOptions.LargeImage = CType(resources.GetObject("btnImpBancoDados.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnImpBancoDados.Name = "btnImpBancoDados"
        '
        'btnImpLicenca
        '
        Me.btnImpLicenca.Caption = "Imp. Banco por Licenca"
        Me.btnImpLicenca.Id = 32
        Me.btnImpLicenca.ImageOptions.Image = CType(resources.GetObject("btnImpLicenca.ImageOptions.Image"), System.Drawing.Image)
        Me.btnImpLicenca.ImageOptions.LargeImage = CType(resources.GetObject("btnImpLicenca.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnImpLicenca.Name = "btnImpLicenca"
        '
        'btnDeletarFechamentos
        '
        Me.btnDeletarFechamentos.Caption = "Alterar/Deletar Fechamentos"
        Me.btnDeletarFechamentos.Id = 33
        Me.btnDeletarFechamentos.ImageOptions.Image = CType(resources.GetObject("btnDeletarFechamentos.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDeletarFechamentos.ImageOptions.LargeImage = CType(resources.GetObject("btnDeletarFechamentos.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnDeletarFechamentos.Name = "btnDeletarFechamentos"
        '
        'BtnDeletarLoja
        '
        Me.BtnDeletarLoja.Caption = "Deletar Loja"
        Me.BtnDeletarLoja.Id = 34
        Me.BtnDeletarLoja.ImageOptions.Image = CType(resources.GetObject("BtnDeletarLoja.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnDeletarLoja.ImageOptions.LargeImage = CType(resources.GetObject("BtnDeletarLoja.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnDeletarLoja.Name = "BtnDeletarLoja"
        '
        'btn_reparar_extended
        '
        Me.btn_reparar_extended.Caption = "Reparar Extended"
        Me.btn_reparar_extended.Id = 35
        Me.btn_reparar_extended.ImageOptions.Image = CType(resources.GetObject("btn_reparar_extended.ImageOptions.Image"), System.Drawing.Image)
        Me.btn_reparar_extended.ImageOptions.LargeImage = CType(resources.GetObject("btn_reparar_extended.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btn_reparar_extended.Name = "btn_reparar_extended"
        '
        'BtnImportLicenca
        '
        Me.BtnImportLicenca.Caption = "Import. Produtos por Licença"
        Me.BtnImportLicenca.Id = 36
        Me.BtnImportLicenca.ImageOptions.Image = CType(resources.GetObject("BtnImportLicenca.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnImportLicenca.ImageOptions.LargeImage = CType(resources.GetObject("BtnImportLicenca.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnImportLicenca.Name = "BtnImportLicenca"
        '
        'btnCopiaProdutos
        '
        Me.btnCopiaProdutos.Caption = "Copia Produtos"
        Me.btnCopiaProdutos.Id = 37
        Me.btnCopiaProdutos.ImageOptions.Image = CType(resources.GetObject("btnCopiaProdutos.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCopiaProdutos.ImageOptions.LargeImage = CType(resources.GetObject("btnCopiaProdutos.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnCopiaProdutos.Name = "btnCopiaProdutos"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "BarButtonItem3"
        Me.BarButtonItem3.Id = 38
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Alterar Taxa Entrega"
        Me.BarButtonItem4.Id = 41
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'btnTaxaDelivery
        '
        Me.btnTaxaDelivery.Caption = "Alterar Taxa Delivery"
        Me.btnTaxaDelivery.Id = 42
        Me.btnTaxaDelivery.ImageOptions.Image = CType(resources.GetObject("btnTaxaDelivery.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTaxaDelivery.ImageOptions.LargeImage = CType(resources.GetObject("btnTaxaDelivery.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnTaxaDelivery.Name = "btnTaxaDelivery"
        '
        'btnRecuperarNfe
        '
        Me.btnRecuperarNfe.Caption = "Recuperar Nfe"
        Me.btnRecuperarNfe.Id = 43
        Me.btnRecuperarNfe.ImageOptions.Image = CType(resources.GetObject("btnRecuperarNfe.ImageOptions.Image"), System.Drawing.Image)
        Me.btnRecuperarNfe.ImageOptions.LargeImage = CType(resources.GetObject("btnRecuperarNfe.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnRecuperarNfe.Name = "btnRecuperarNfe"
        '
        'btnModularTransferencia
        '
        Me.btnModularTransferencia.Caption = "Modular" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Transferencia"
        Me.btnModularTransferencia.Id = 44
        Me.btnModularTransferencia.ImageOptions.Image = CType(resources.GetObject("btnModularTransferencia.ImageOptions.Image"), System.Drawing.Image)
        Me.btnModularTransferencia.ImageOptions.LargeImage = CType(resources.GetObject("btnModularTransferencia.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnModularTransferencia.Name = "btnModularTransferencia"
        '
        'btnRecupararSat
        '
        Me.btnRecupararSat.Caption = "Recuparar Sat"
        Me.btnRecupararSat.Id = 45
        Me.btnRecupararSat.ImageOptions.Image = CType(resources.GetObject("btnRecupararSat.ImageOptions.Image"), System.Drawing.Image)
        Me.btnRecupararSat.ImageOptions.LargeImage = CType(resources.GetObject("btnRecupararSat.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnRecupararSat.Name = "btnRecupararSat"
        '
        'btnImpPlanoContas
        '
        Me.btnImpPlanoContas.Caption = "Imp. Plano de contas "
        Me.btnImpPlanoContas.Id = 46
        Me.btnImpPlanoContas.ImageOptions.Image = CType(resources.GetObject("btnImpPlanoContas.ImageOptions.Image"), System.Drawing.Image)
        Me.btnImpPlanoContas.ImageOptions.LargeImage = CType(resources.GetObject("btnImpPlanoContas.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnImpPlanoContas.Name = "btnImpPlanoContas"
        '
        'btnImpEmpresas
        '
        Me.btnImpEmpresas.Caption = "Imp. Fornecedores"
        Me.btnImpEmpresas.Id = 47
        Me.btnImpEmpresas.ImageOptions.Image = CType(resources.GetObject("btnImpEmpresas.ImageOptions.Image"), System.Drawing.Image)
        Me.btnImpEmpresas.ImageOptions.LargeImage = CType(resources.GetObject("btnImpEmpresas.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnImpEmpresas.Name = "btnImpEmpresas"
        '
        'BarSubItem2
        '
        Me.BarSubItem2.Caption = "Log Vendas"
        Me.BarSubItem2.Id = 52
        Me.BarSubItem2.ImageOptions.Image = CType(resources.GetObject("BarSubItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem2.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItem2.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItem2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnTriggerAtivar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnTriggerDesativar)})
        Me.BarSubItem2.Name = "BarSubItem2"
        '
        'btnTriggerAtivar
        '
        Me.btnTriggerAtivar.Caption = "Ativar"
        Me.btnTriggerAtivar.Id = 53
        Me.btnTriggerAtivar.Name = "btnTriggerAtivar"
        '
        'btnTriggerDesativar
        '
        Me.btnTriggerDesativar.Caption = "Desativar"
        Me.btnTriggerDesativar.Id = 54
        Me.btnTriggerDesativar.Name = "btnTriggerDesativar"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup4, Me.RibbonPageGroup12, Me.RibbonPageGroup18, Me.RibbonPageGroup17, Me.RibbonPageGroup13, Me.RibbonPageGroup19, Me.grpRevenda, Me.RibbonPageGroup14, Me.RibbonPageGroup16, Me.RibbonPageGroup20, Me.RibbonPageGroup23, Me.RibbonPageGroup28})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Banco de Dados"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnAlterarIdLoja)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnIntegracaoVersaoAtual)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        Me.RibbonPageGroup4.Visible = False
        '
        'RibbonPageGroup12
        '
        Me.RibbonPageGroup12.AllowTextClipping = False
        Me.RibbonPageGroup12.ItemLinks.Add(Me.btnReenviarFechamento)
        Me.RibbonPageGroup12.Name = "RibbonPageGroup12"
        Me.RibbonPageGroup12.ShowCaptionButton = False
        '
        'RibbonPageGroup18
        '
        Me.RibbonPageGroup18.ItemLinks.Add(Me.btnDeletarFechamentos)
        Me.RibbonPageGroup18.Name = "RibbonPageGroup18"
        Me.RibbonPageGroup18.ShowCaptionButton = False
        '
        'RibbonPageGroup17
        '
        Me.RibbonPageGroup17.AllowTextClipping = False
        Me.RibbonPageGroup17.ItemLinks.Add(Me.btnDeleteRegistroVersaoAntiga)
        Me.RibbonPageGroup17.Name = "RibbonPageGroup17"
        Me.RibbonPageGroup17.ShowCaptionButton = False
        '
        'RibbonPageGroup13
        '
        Me.RibbonPageGroup13.AllowTextClipping = False
        Me.RibbonPageGroup13.ItemLinks.Add(Me.btnImportacaoBd)
        Me.RibbonPageGroup13.Name = "RibbonPageGroup13"
        Me.RibbonPageGroup13.ShowCaptionButton = False
        '
        'RibbonPageGroup19
        '
        Me.RibbonPageGroup19.ItemLinks.Add(Me.BtnDeletarLoja)
        Me.RibbonPageGroup19.Name = "RibbonPageGroup19"
        Me.RibbonPageGroup19.ShowCaptionButton = False
        '
        'grpRevenda
        '
        Me.grpRevenda.AllowTextClipping = False
        Me.grpRevenda.ItemLinks.Add(Me.btnModulaRevenda)
        Me.grpRevenda.Name = "grpRevenda"
        Me.grpRevenda.ShowCaptionButton = False
        Me.grpRevenda.Visible = False
        '
        'RibbonPageGroup14
        '
        Me.RibbonPageGroup14.AllowTextClipping = False
        Me.RibbonPageGroup14.ItemLinks.Add(Me.btnAjusteAniversario)
        Me.RibbonPageGroup14.Name = "RibbonPageGroup14"
        Me.RibbonPageGroup14.ShowCaptionButton = False
        '
        'RibbonPageGroup16
        '
        Me.RibbonPageGroup16.AllowTextClipping = False
        Me.RibbonPageGroup16.ItemLinks.Add(Me.btnBiExportacao)
        Me.RibbonPageGroup16.Name = "RibbonPageGroup16"
        Me.RibbonPageGroup16.ShowCaptionButton = False
        '
        'RibbonPageGroup20
        '
        Me.RibbonPageGroup20.AllowTextClipping = False
        Me.RibbonPageGroup20.ItemLinks.Add(Me.btn_reparar_extended)
        Me.RibbonPageGroup20.Name = "RibbonPageGroup20"
        Me.RibbonPageGroup20.ShowCaptionButton = False
        '
        'RibbonPageGroup23
        '
        Me.RibbonPageGroup23.ItemLinks.Add(Me.btnTaxaDelivery)
        Me.RibbonPageGroup23.Name = "RibbonPageGroup23"
        Me.RibbonPageGroup23.ShowCaptionButton = False
        '
        'RibbonPageGroup28
        '
        Me.RibbonPageGroup28.ItemLinks.Add(Me.BarSubItem2)
        Me.RibbonPageGroup28.Name = "RibbonPageGroup28"
        '
        'RibbonPage2
        '
        Me.RibbonPage2.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup2, Me.RibbonPageGroup3, Me.RibbonPageGroup21, Me.RibbonPageGroup22})
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "Cardápio"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnEnvioCardapio)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnImportacaoProdutos)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'RibbonPageGroup21
        '
        Me.RibbonPageGroup21.AllowTextClipping = False
        Me.RibbonPageGroup21.ItemLinks.Add(Me.BtnImportLicenca)
        Me.RibbonPageGroup21.Name = "RibbonPageGroup21"
        Me.RibbonPageGroup21.ShowCaptionButton = False
        '
        'RibbonPageGroup22
        '
        Me.RibbonPageGroup22.AllowTextClipping = False
        Me.RibbonPageGroup22.ItemLinks.Add(Me.btnCopiaProdutos)
        Me.RibbonPageGroup22.Name = "RibbonPageGroup22"
        Me.RibbonPageGroup22.ShowCaptionButton = False
        '
        'pagProvedor
        '
        Me.pagProvedor.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup5, Me.RibbonPageGroup15})
        Me.pagProvedor.Name = "pagProvedor"
        Me.pagProvedor.Text = "Provedor"
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.AllowTextClipping = False
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnAtualizaDashBoard)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.ShowCaptionButton = False
        '
        'RibbonPageGroup15
        '
        Me.RibbonPageGroup15.AllowTextClipping = False
        Me.RibbonPageGroup15.ItemLinks.Add(Me.btnAtualizarIdRevendaLicenca)
        Me.RibbonPageGroup15.Name = "RibbonPageGroup15"
        Me.RibbonPageGroup15.ShowCaptionButton = False
        '
        'RibbonPage3
        '
        Me.RibbonPage3.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup6})
        Me.RibbonPage3.Name = "RibbonPage3"
        Me.RibbonPage3.Text = "Estoque"
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.AllowTextClipping = False
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnBaixaEstoqueManual)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.ShowCaptionButton = False
        '
        'RibbonPage4
        '
        Me.RibbonPage4.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup7})
        Me.RibbonPage4.Name = "RibbonPage4"
        Me.RibbonPage4.Text = "Migração"
        Me.RibbonPage4.Visible = False
        '
        'RibbonPageGroup7
        '
        Me.RibbonPageGroup7.AllowTextClipping = False
        Me.RibbonPageGroup7.ItemLinks.Add(Me.btnMigracaoClientes)
        Me.RibbonPageGroup7.Name = "RibbonPageGroup7"
        Me.RibbonPageGroup7.ShowCaptionButton = False
        Me.RibbonPageGroup7.Visible = False
        '
        'RibbonPage5
        '
        Me.RibbonPage5.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup8, Me.RibbonPageGroup9, Me.RibbonPageGroup10, Me.RibbonPageGroup11, Me.RibbonPageGroup25})
        Me.RibbonPage5.Name = "RibbonPage5"
        Me.RibbonPage5.Text = "Modulação"
        '
        'RibbonPageGroup8
        '
        Me.RibbonPageGroup8.AllowTextClipping = False
        Me.RibbonPageGroup8.ItemLinks.Add(Me.btnAjusteValorServico)
        Me.RibbonPageGroup8.Name = "RibbonPageGroup8"
        Me.RibbonPageGroup8.ShowCaptionButton = False
        Me.RibbonPageGroup8.Visible = False
        '
        'RibbonPageGroup9
        '
        Me.RibbonPageGroup9.AllowTextClipping = False
        Me.RibbonPageGroup9.ItemLinks.Add(Me.btnEditarValoresConciliacaoCaixa)
        Me.RibbonPageGroup9.Name = "RibbonPageGroup9"
        Me.RibbonPageGroup9.ShowCaptionButton = False
        Me.RibbonPageGroup9.Visible = False
        '
        'RibbonPageGroup10
        '
        Me.RibbonPageGroup10.AllowTextClipping = False
        Me.RibbonPageGroup10.ItemLinks.Add(Me.btnModulacaoNovaVersao)
        Me.RibbonPageGroup10.Name = "RibbonPageGroup10"
        Me.RibbonPageGroup10.ShowCaptionButton = False
        '
        'RibbonPageGroup11
        '
        Me.RibbonPageGroup11.AllowTextClipping = False
        Me.RibbonPageGroup11.ItemLinks.Add(Me.BarSubItem1)
        Me.RibbonPageGroup11.Name = "RibbonPageGroup11"
        Me.RibbonPageGroup11.ShowCaptionButton = False
        '
        'RibbonPageGroup25
        '
        Me.RibbonPageGroup25.AllowTextClipping = False
        Me.RibbonPageGroup25.ItemLinks.Add(Me.btnModularTransferencia)
        Me.RibbonPageGroup25.Name = "RibbonPageGroup25"
        Me.RibbonPageGroup25.ShowCaptionButton = False
        '
        'RibbonPage6
        '
        Me.RibbonPage6.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup24, Me.rbRecuperarSat, Me.RibbonPageGroup29})
        Me.RibbonPage6.Name = "RibbonPage6"
        Me.RibbonPage6.Text = "Soluções Fiscais"
        '
        'RibbonPageGroup24
        '
        Me.RibbonPageGroup24.AllowTextClipping = False
        Me.RibbonPageGroup24.ItemLinks.Add(Me.btnRecuperarNfe)
        Me.RibbonPageGroup24.Name = "RibbonPageGroup24"
        Me.RibbonPageGroup24.ShowCaptionButton = False
        '
        'rbRecuperarSat
        '
        Me.rbRecuperarSat.AllowTextClipping = False
        Me.rbRecuperarSat.ItemLinks.Add(Me.btnRecupararSat)
        Me.rbRecuperarSat.Name = "rbRecuperarSat"
        Me.rbRecuperarSat.ShowCaptionButton = False
        '
        'Importação
        '
        Me.Importação.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup26, Me.RibbonPageGroup27})
        Me.Importação.Name = "Importação"
        Me.Importação.Text = "Importação"
        '
        'RibbonPageGroup26
        '
        Me.RibbonPageGroup26.AllowTextClipping = False
        Me.RibbonPageGroup26.ItemLinks.Add(Me.btnImpPlanoContas)
        Me.RibbonPageGroup26.Name = "RibbonPageGroup26"
        Me.RibbonPageGroup26.ShowCaptionButton = False
        '
        'RibbonPageGroup27
        '
        Me.RibbonPageGroup27.AllowTextClipping = False
        Me.RibbonPageGroup27.ItemLinks.Add(Me.btnImpEmpresas)
        Me.RibbonPageGroup27.Name = "RibbonPageGroup27"
        Me.RibbonPageGroup27.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.barEditProgresso)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 676)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1546, 25)
        '
        'PictureEdit1
        '
        Me.PictureEdit1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureEdit1.EditValue = resources.GetObject("PictureEdit1.EditValue")
        Me.PictureEdit1.Location = New System.Drawing.Point(0, 114)
        Me.PictureEdit1.MenuManager = Me.RibbonControl1
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit1.Size = New System.Drawing.Size(1546, 562)
        Me.PictureEdit1.TabIndex = 2
        '
        'txtLog
        '
        Me.txtLog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLog.Location = New System.Drawing.Point(0, 114)
        Me.txtLog.MenuManager = Me.RibbonControl1
        Me.txtLog.Name = "txtLog"
        Me.txtLog.Size = New System.Drawing.Size(1546, 562)
        Me.txtLog.TabIndex = 5
        Me.txtLog.Visible = False
        '
        'RibbonPageGroup29
        '
        Me.RibbonPageGroup29.AllowTextClipping = False
        Me.RibbonPageGroup29.ItemLinks.Add(Me.btnInutulizarNFCe)
        Me.RibbonPageGroup29.Name = "RibbonPageGroup29"
        Me.RibbonPageGroup29.ShowCaptionButton = False
        '
        'btnInutulizarNFCe
        '
        Me.btnInutulizarNFCe.Caption = "Inútilizar NFC-e"
        Me.btnInutulizarNFCe.Id = 55
        Me.btnInutulizarNFCe.ImageOptions.Image = CType(resources.GetObject("BarButtonItem5.ImageOptions.Image"), System.Drawing.Image)
        Me.btnInutulizarNFCe.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem5.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnInutulizarNFCe.Name = "btnInutulizarNFCe"
        '
        'frm_manutencao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1546, 701)
        Me.Controls.Add(Me.txtLog)
        Me.Controls.Add(Me.PictureEdit1)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_manutencao"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Funções de manutenção do sistema"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pgbProgresso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLog.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
