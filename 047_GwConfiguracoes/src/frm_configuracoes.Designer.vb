<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_configuracoes
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_configuracoes))
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.cboEmpresas = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.nbgDelivery = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarItem1 = New DevExpress.XtraNavBar.NavBarItem()
        Me.nvbMapa = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarItem2 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarItem3 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarGroup2 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarItem4 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarItem5 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarItem6 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarItem7 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarItem8 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarGroup1 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroup3 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.barBtnFechar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.lblVersao = New DevExpress.XtraBars.BarStaticItem()
        Me.BarHeaderItem1 = New DevExpress.XtraBars.BarHeaderItem()
        Me.lblOperador = New DevExpress.XtraBars.BarStaticItem()
        Me.lblNumeroPC = New DevExpress.XtraBars.BarStaticItem()
        Me.viewName = New DevExpress.XtraBars.BarHeaderItem()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.nvbConfiguracao = New DevExpress.XtraNavBar.NavBarControl()
        Me.grupoIntegracao = New DevExpress.XtraNavBar.NavBarGroup()
        Me.btnIntegracaoConfiguracao = New DevExpress.XtraNavBar.NavBarItem()
        Me.grupoControleVendas = New DevExpress.XtraNavBar.NavBarGroup()
        Me.btnVendasGeral = New DevExpress.XtraNavBar.NavBarItem()
        Me.btnVendasFechamentoCaixa = New DevExpress.XtraNavBar.NavBarItem()
        Me.btnVisualizacaoModulos = New DevExpress.XtraNavBar.NavBarItem()
        Me.btnVendasModuloMesaCartao = New DevExpress.XtraNavBar.NavBarItem()
        Me.btnVendasBalcao = New DevExpress.XtraNavBar.NavBarItem()
        Me.btnVendasControleFinanceiro = New DevExpress.XtraNavBar.NavBarItem()
        Me.btnGerenteVirtual = New DevExpress.XtraNavBar.NavBarItem()
        Me.grupoDelivery = New DevExpress.XtraNavBar.NavBarGroup()
        Me.btnDeliveryConfiguracao = New DevExpress.XtraNavBar.NavBarItem()
        Me.btnDeliveryMapa = New DevExpress.XtraNavBar.NavBarItem()
        Me.btnDeliveryCadastroKM = New DevExpress.XtraNavBar.NavBarItem()
        Me.btnDeliveryBina = New DevExpress.XtraNavBar.NavBarItem()
        Me.btnDeliveryEcommerce = New DevExpress.XtraNavBar.NavBarItem()
        Me.grupoFiscal = New DevExpress.XtraNavBar.NavBarGroup()
        Me.btnFiscalNFCe = New DevExpress.XtraNavBar.NavBarItem()
        Me.btnFiscalEcf = New DevExpress.XtraNavBar.NavBarItem()
        Me.btnFiscalNFs = New DevExpress.XtraNavBar.NavBarItem()
        Me.btnFiscalMensagem = New DevExpress.XtraNavBar.NavBarItem()
        Me.grupoImpressoras = New DevExpress.XtraNavBar.NavBarGroup()
        Me.btnImpressoraProducao = New DevExpress.XtraNavBar.NavBarItem()
        Me.btnImpressoraCaixaBoqueta = New DevExpress.XtraNavBar.NavBarItem()
        Me.btnConfiguracaoBoqueta = New DevExpress.XtraNavBar.NavBarItem()
        Me.btnKds = New DevExpress.XtraNavBar.NavBarItem()
        Me.grupoMicroterminais = New DevExpress.XtraNavBar.NavBarGroup()
        Me.btnMicroterminais = New DevExpress.XtraNavBar.NavBarItem()
        Me.btnMicroterminaisImpressora = New DevExpress.XtraNavBar.NavBarItem()
        Me.grupoComandaAndroidiOS = New DevExpress.XtraNavBar.NavBarGroup()
        Me.btnComandaAndroidIosSetores = New DevExpress.XtraNavBar.NavBarItem()
        Me.btnComandaAndroidIos = New DevExpress.XtraNavBar.NavBarItem()
        Me.grupoControleInterno = New DevExpress.XtraNavBar.NavBarGroup()
        Me.btnControleInterno = New DevExpress.XtraNavBar.NavBarItem()
        Me.grupoCheckOut = New DevExpress.XtraNavBar.NavBarGroup()
        Me.btnCheckOut = New DevExpress.XtraNavBar.NavBarItem()
        Me.grupoTef = New DevExpress.XtraNavBar.NavBarGroup()
        Me.btnTEF = New DevExpress.XtraNavBar.NavBarItem()
        Me.grupoBalanca = New DevExpress.XtraNavBar.NavBarGroup()
        Me.btnBalanca = New DevExpress.XtraNavBar.NavBarItem()
        Me.grupoTerminalConsultaPreco = New DevExpress.XtraNavBar.NavBarGroup()
        Me.btnTerminalConsultaPreco = New DevExpress.XtraNavBar.NavBarItem()
        Me.grupoEstoque = New DevExpress.XtraNavBar.NavBarGroup()
        Me.btnConfigurarEstoque = New DevExpress.XtraNavBar.NavBarItem()
        Me.grupoFinanceiro = New DevExpress.XtraNavBar.NavBarGroup()
        Me.btnConfigurar = New DevExpress.XtraNavBar.NavBarItem()
        Me.grupoBackup = New DevExpress.XtraNavBar.NavBarGroup()
        Me.btnBackup = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarItem30 = New DevExpress.XtraNavBar.NavBarItem()
        Me.pncBase = New DevExpress.XtraEditors.PanelControl()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nvbConfiguracao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pncBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnGravar
        '
        Me.btnGravar.Caption = "Salvar"
        Me.btnGravar.Id = 13
        Me.btnGravar.ImageOptions.Image = CType(resources.GetObject("btnGravar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnGravar.ImageOptions.LargeImage = CType(resources.GetObject("btnGravar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnGravar.Name = "btnGravar"
        '
        'cboEmpresas
        '
        Me.cboEmpresas.Edit = Me.RepositoryItemComboBox1
        Me.cboEmpresas.EditWidth = 120
        Me.cboEmpresas.Id = 19
        Me.cboEmpresas.Name = "cboEmpresas"
        Me.cboEmpresas.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'nbgDelivery
        '
        Me.nbgDelivery.Caption = "Delivery"
        Me.nbgDelivery.Expanded = True
        Me.nbgDelivery.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarItem1), New DevExpress.XtraNavBar.NavBarItemLink(Me.nvbMapa)})
        Me.nbgDelivery.Name = "nbgDelivery"
        '
        'NavBarItem1
        '
        Me.NavBarItem1.Caption = "Delivery"
        Me.NavBarItem1.Name = "NavBarItem1"
        '
        'nvbMapa
        '
        Me.nvbMapa.Caption = "Mapa"
        Me.nvbMapa.Name = "nvbMapa"
        '
        'NavBarItem2
        '
        Me.NavBarItem2.Caption = "ECF"
        Me.NavBarItem2.Name = "NavBarItem2"
        '
        'NavBarItem3
        '
        Me.NavBarItem3.Caption = "SAT"
        Me.NavBarItem3.Name = "NavBarItem3"
        '
        'NavBarGroup2
        '
        Me.NavBarGroup2.Caption = "Impressoras"
        Me.NavBarGroup2.Expanded = True
        Me.NavBarGroup2.Name = "NavBarGroup2"
        '
        'NavBarItem4
        '
        Me.NavBarItem4.Caption = "NFCe"
        Me.NavBarItem4.Name = "NavBarItem4"
        '
        'NavBarItem5
        '
        Me.NavBarItem5.Caption = "NFe"
        Me.NavBarItem5.Name = "NavBarItem5"
        '
        'NavBarItem6
        '
        Me.NavBarItem6.Caption = "NFSe"
        Me.NavBarItem6.Name = "NavBarItem6"
        '
        'NavBarItem7
        '
        Me.NavBarItem7.Caption = "Produção"
        Me.NavBarItem7.Name = "NavBarItem7"
        '
        'NavBarItem8
        '
        Me.NavBarItem8.Caption = "Caixa"
        Me.NavBarItem8.Name = "NavBarItem8"
        '
        'NavBarGroup1
        '
        Me.NavBarGroup1.Caption = "Fiscal"
        Me.NavBarGroup1.Expanded = True
        Me.NavBarGroup1.ImageOptions.LargeImage = CType(resources.GetObject("NavBarGroup1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.NavBarGroup1.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarItem2), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarItem3), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarItem4), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarItem5), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarItem6)})
        Me.NavBarGroup1.Name = "NavBarGroup1"
        '
        'NavBarGroup3
        '
        Me.NavBarGroup3.Caption = "NavBarGroup3"
        Me.NavBarGroup3.Name = "NavBarGroup3"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.barBtnFechar)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        Me.RibbonPageGroup1.State = DevExpress.XtraBars.Ribbon.RibbonPageGroupState.Expanded
        Me.RibbonPageGroup1.Text = "RibbonPageGroup1"
        '
        'barBtnFechar
        '
        Me.barBtnFechar.Caption = "Fechar"
        Me.barBtnFechar.Id = 2
        Me.barBtnFechar.ImageOptions.Image = CType(resources.GetObject("barBtnFechar.ImageOptions.Image"), System.Drawing.Image)
        Me.barBtnFechar.ImageOptions.LargeImage = CType(resources.GetObject("barBtnFechar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.barBtnFechar.Name = "barBtnFechar"
        '
        'btnExcluir
        '
        Me.btnExcluir.Caption = "Excluir"
        Me.btnExcluir.Id = 14
        Me.btnExcluir.ImageOptions.Image = CType(resources.GetObject("btnExcluir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExcluir.ImageOptions.LargeImage = CType(resources.GetObject("btnExcluir.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnExcluir.Name = "btnExcluir"
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.barBtnFechar, Me.BarStaticItem1, Me.lblVersao, Me.BarHeaderItem1, Me.lblOperador, Me.btnGravar, Me.btnExcluir, Me.lblNumeroPC, Me.viewName, Me.cboEmpresas})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 20
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBox1})
        Me.RibbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.TabletOffice
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowDisplayOptionsMenuButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.ShowQatLocationSelector = False
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1014, 59)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Cydarel Configurações"
        Me.BarStaticItem1.Id = 5
        Me.BarStaticItem1.Name = "BarStaticItem1"
        '
        'lblVersao
        '
        Me.lblVersao.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblVersao.Caption = "Versão"
        Me.lblVersao.Id = 6
        Me.lblVersao.Name = "lblVersao"
        '
        'BarHeaderItem1
        '
        Me.BarHeaderItem1.Caption = "BarHeaderItem1"
        Me.BarHeaderItem1.Id = 11
        Me.BarHeaderItem1.Name = "BarHeaderItem1"
        '
        'lblOperador
        '
        Me.lblOperador.Caption = "Operador:"
        Me.lblOperador.Id = 12
        Me.lblOperador.Name = "lblOperador"
        '
        'lblNumeroPC
        '
        Me.lblNumeroPC.Caption = "PC:"
        Me.lblNumeroPC.Id = 16
        Me.lblNumeroPC.Name = "lblNumeroPC"
        '
        'viewName
        '
        Me.viewName.Appearance.Font = New System.Drawing.Font("Tahoma", 17.0!)
        Me.viewName.Appearance.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.viewName.Appearance.Options.UseFont = True
        Me.viewName.Appearance.Options.UseForeColor = True
        Me.viewName.Caption = "BarHeaderItem2"
        Me.viewName.Id = 18
        Me.viewName.Name = "viewName"
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblVersao)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblNumeroPC)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblOperador)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 735)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1014, 32)
        '
        'nvbConfiguracao
        '
        Me.nvbConfiguracao.ActiveGroup = Me.grupoControleVendas
        Me.nvbConfiguracao.BackColor = System.Drawing.SystemColors.Control
        Me.nvbConfiguracao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.nvbConfiguracao.Dock = System.Windows.Forms.DockStyle.Left
        Me.nvbConfiguracao.ExplorerBarShowGroupButtons = False
        Me.nvbConfiguracao.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.grupoControleVendas, Me.grupoDelivery, Me.grupoFiscal, Me.grupoImpressoras, Me.grupoMicroterminais, Me.grupoComandaAndroidiOS, Me.grupoControleInterno, Me.grupoIntegracao, Me.grupoCheckOut, Me.grupoTef, Me.grupoBalanca, Me.grupoTerminalConsultaPreco, Me.grupoEstoque, Me.grupoFinanceiro, Me.grupoBackup})
        Me.nvbConfiguracao.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.btnDeliveryConfiguracao, Me.btnFiscalEcf, Me.btnFiscalNFCe, Me.btnFiscalNFs, Me.btnImpressoraProducao, Me.btnImpressoraCaixaBoqueta, Me.btnVendasGeral, Me.btnVendasFechamentoCaixa, Me.btnVendasModuloMesaCartao, Me.btnVendasBalcao, Me.btnVendasControleFinanceiro, Me.btnMicroterminais, Me.btnComandaAndroidIos, Me.btnDeliveryMapa, Me.btnDeliveryBina, Me.btnIntegracaoConfiguracao, Me.btnCheckOut, Me.NavBarItem30, Me.btnVisualizacaoModulos, Me.btnTerminalConsultaPreco, Me.btnTEF, Me.btnDeliveryCadastroKM, Me.btnFiscalMensagem, Me.btnControleInterno, Me.btnMicroterminaisImpressora, Me.btnComandaAndroidIosSetores, Me.btnBalanca, Me.btnGerenteVirtual, Me.btnConfiguracaoBoqueta, Me.btnDeliveryEcommerce, Me.btnConfigurar, Me.btnBackup, Me.btnConfigurarEstoque, Me.btnKds})
        Me.nvbConfiguracao.Location = New System.Drawing.Point(0, 59)
        Me.nvbConfiguracao.Name = "nvbConfiguracao"
        Me.nvbConfiguracao.NavigationPaneOverflowPanelUseSmallImages = False
        Me.nvbConfiguracao.OptionsNavPane.ExpandedWidth = 195
        Me.nvbConfiguracao.OptionsNavPane.ShowGroupImageInHeader = True
        Me.nvbConfiguracao.OptionsNavPane.ShowOverflowButton = False
        Me.nvbConfiguracao.PaintStyleKind = DevExpress.XtraNavBar.NavBarViewKind.NavigationPane
        Me.nvbConfiguracao.Size = New System.Drawing.Size(195, 676)
        Me.nvbConfiguracao.StoreDefaultPaintStyleName = True
        Me.nvbConfiguracao.TabIndex = 34
        Me.nvbConfiguracao.Text = "NavBarControl1"
        '
        'grupoIntegracao
        '
        Me.grupoIntegracao.Caption = "Integração"
        Me.grupoIntegracao.Expanded = True
        Me.grupoIntegracao.ImageOptions.LargeImage = CType(resources.GetObject("grupoIntegracao.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.grupoIntegracao.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.btnIntegracaoConfiguracao)})
        Me.grupoIntegracao.Name = "grupoIntegracao"
        '
        'btnIntegracaoConfiguracao
        '
        Me.btnIntegracaoConfiguracao.Caption = "Configurar"
        Me.btnIntegracaoConfiguracao.Name = "btnIntegracaoConfiguracao"
        '
        'grupoControleVendas
        '
        Me.grupoControleVendas.Caption = "Controle de Vendas"
        Me.grupoControleVendas.Expanded = True
        Me.grupoControleVendas.ImageOptions.LargeImage = CType(resources.GetObject("grupoControleVendas.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.grupoControleVendas.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.btnVendasGeral), New DevExpress.XtraNavBar.NavBarItemLink(Me.btnVendasFechamentoCaixa), New DevExpress.XtraNavBar.NavBarItemLink(Me.btnVisualizacaoModulos), New DevExpress.XtraNavBar.NavBarItemLink(Me.btnVendasModuloMesaCartao), New DevExpress.XtraNavBar.NavBarItemLink(Me.btnVendasBalcao), New DevExpress.XtraNavBar.NavBarItemLink(Me.btnVendasControleFinanceiro), New DevExpress.XtraNavBar.NavBarItemLink(Me.btnGerenteVirtual)})
        Me.grupoControleVendas.Name = "grupoControleVendas"
        Me.grupoControleVendas.TopVisibleLinkIndex = 2
        '
        'btnVendasGeral
        '
        Me.btnVendasGeral.Caption = "Geral"
        Me.btnVendasGeral.Name = "btnVendasGeral"
        '
        'btnVendasFechamentoCaixa
        '
        Me.btnVendasFechamentoCaixa.Caption = "Fechamento de Caixa"
        Me.btnVendasFechamentoCaixa.Name = "btnVendasFechamentoCaixa"
        '
        'btnVisualizacaoModulos
        '
        Me.btnVisualizacaoModulos.Caption = "Visualização de Módulos"
        Me.btnVisualizacaoModulos.Name = "btnVisualizacaoModulos"
        '
        'btnVendasModuloMesaCartao
        '
        Me.btnVendasModuloMesaCartao.Caption = "Módulo Mesa/Cartão"
        Me.btnVendasModuloMesaCartao.Name = "btnVendasModuloMesaCartao"
        '
        'btnVendasBalcao
        '
        Me.btnVendasBalcao.Caption = "Módulo Balcão"
        Me.btnVendasBalcao.Name = "btnVendasBalcao"
        '
        'btnVendasControleFinanceiro
        '
        Me.btnVendasControleFinanceiro.Caption = "Controle Financeiro"
        Me.btnVendasControleFinanceiro.Name = "btnVendasControleFinanceiro"
        Me.btnVendasControleFinanceiro.Visible = False
        '
        'btnGerenteVirtual
        '
        Me.btnGerenteVirtual.Caption = "Gerente Virtual"
        Me.btnGerenteVirtual.Name = "btnGerenteVirtual"
        Me.btnGerenteVirtual.Visible = False
        '
        'grupoDelivery
        '
        Me.grupoDelivery.Caption = "Delivery"
        Me.grupoDelivery.ImageOptions.LargeImage = CType(resources.GetObject("grupoDelivery.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.grupoDelivery.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.btnDeliveryConfiguracao), New DevExpress.XtraNavBar.NavBarItemLink(Me.btnDeliveryMapa), New DevExpress.XtraNavBar.NavBarItemLink(Me.btnDeliveryCadastroKM), New DevExpress.XtraNavBar.NavBarItemLink(Me.btnDeliveryBina), New DevExpress.XtraNavBar.NavBarItemLink(Me.btnDeliveryEcommerce)})
        Me.grupoDelivery.Name = "grupoDelivery"
        '
        'btnDeliveryConfiguracao
        '
        Me.btnDeliveryConfiguracao.Caption = "Configuração"
        Me.btnDeliveryConfiguracao.Name = "btnDeliveryConfiguracao"
        '
        'btnDeliveryMapa
        '
        Me.btnDeliveryMapa.Caption = "Mapa de Atendimento"
        Me.btnDeliveryMapa.Name = "btnDeliveryMapa"
        '
        'btnDeliveryCadastroKM
        '
        Me.btnDeliveryCadastroKM.Caption = "Cadastro de Taxa por Km"
        Me.btnDeliveryCadastroKM.Name = "btnDeliveryCadastroKM"
        '
        'btnDeliveryBina
        '
        Me.btnDeliveryBina.Caption = "Cadastro de Bina"
        Me.btnDeliveryBina.Name = "btnDeliveryBina"
        Me.btnDeliveryBina.Visible = False
        '
        'btnDeliveryEcommerce
        '
        Me.btnDeliveryEcommerce.Caption = "Configuração Ecommerce"
        Me.btnDeliveryEcommerce.Name = "btnDeliveryEcommerce"
        '
        'grupoFiscal
        '
        Me.grupoFiscal.Caption = "Fiscal"
        Me.grupoFiscal.ImageOptions.LargeImage = CType(resources.GetObject("grupoFiscal.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.grupoFiscal.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.btnFiscalNFCe), New DevExpress.XtraNavBar.NavBarItemLink(Me.btnFiscalEcf), New DevExpress.XtraNavBar.NavBarItemLink(Me.btnFiscalNFs), New DevExpress.XtraNavBar.NavBarItemLink(Me.btnFiscalMensagem)})
        Me.grupoFiscal.Name = "grupoFiscal"
        '
        'btnFiscalNFCe
        '
        Me.btnFiscalNFCe.Caption = "Sat/NFCe/NFe"
        Me.btnFiscalNFCe.Name = "btnFiscalNFCe"
        '
        'btnFiscalEcf
        '
        Me.btnFiscalEcf.Caption = "ECF"
        Me.btnFiscalEcf.Name = "btnFiscalEcf"
        '
        'btnFiscalNFs
        '
        Me.btnFiscalNFs.Caption = "NFs"
        Me.btnFiscalNFs.Name = "btnFiscalNFs"
        Me.btnFiscalNFs.Visible = False
        '
        'btnFiscalMensagem
        '
        Me.btnFiscalMensagem.Caption = "Mensagens Cupons"
        Me.btnFiscalMensagem.Name = "btnFiscalMensagem"
        '
        'grupoImpressoras
        '
        Me.grupoImpressoras.Caption = "Impressoras"
        Me.grupoImpressoras.ImageOptions.LargeImage = CType(resources.GetObject("grupoImpressoras.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.grupoImpressoras.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.btnImpressoraProducao), New DevExpress.XtraNavBar.NavBarItemLink(Me.btnImpressoraCaixaBoqueta), New DevExpress.XtraNavBar.NavBarItemLink(Me.btnConfiguracaoBoqueta), New DevExpress.XtraNavBar.NavBarItemLink(Me.btnKds)})
        Me.grupoImpressoras.Name = "grupoImpressoras"
        '
        'btnImpressoraProducao
        '
        Me.btnImpressoraProducao.Caption = "Produção"
        Me.btnImpressoraProducao.Name = "btnImpressoraProducao"
        '
        'btnImpressoraCaixaBoqueta
        '
        Me.btnImpressoraCaixaBoqueta.Caption = "Caixa"
        Me.btnImpressoraCaixaBoqueta.Name = "btnImpressoraCaixaBoqueta"
        '
        'btnConfiguracaoBoqueta
        '
        Me.btnConfiguracaoBoqueta.Caption = "Configuração Boqueta"
        Me.btnConfiguracaoBoqueta.Name = "btnConfiguracaoBoqueta"
        '
        'btnKds
        '
        Me.btnKds.Caption = "Kds"
        Me.btnKds.Name = "btnKds"
        '
        'grupoMicroterminais
        '
        Me.grupoMicroterminais.Caption = "Microterminais"
        Me.grupoMicroterminais.ImageOptions.LargeImage = CType(resources.GetObject("grupoMicroterminais.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.grupoMicroterminais.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.btnMicroterminais), New DevExpress.XtraNavBar.NavBarItemLink(Me.btnMicroterminaisImpressora)})
        Me.grupoMicroterminais.Name = "grupoMicroterminais"
        '
        'btnMicroterminais
        '
        Me.btnMicroterminais.Caption = "Configurar"
        Me.btnMicroterminais.Name = "btnMicroterminais"
        '
        'btnMicroterminaisImpressora
        '
        Me.btnMicroterminaisImpressora.Caption = "Impressoras"
        Me.btnMicroterminaisImpressora.Name = "btnMicroterminaisImpressora"
        '
        'grupoComandaAndroidiOS
        '
        Me.grupoComandaAndroidiOS.Caption = "Comanda Android/iOS"
        Me.grupoComandaAndroidiOS.ImageOptions.LargeImage = CType(resources.GetObject("grupoComandaAndroidiOS.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.grupoComandaAndroidiOS.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.btnComandaAndroidIosSetores), New DevExpress.XtraNavBar.NavBarItemLink(Me.btnComandaAndroidIos)})
        Me.grupoComandaAndroidiOS.Name = "grupoComandaAndroidiOS"
        '
        'btnComandaAndroidIosSetores
        '
        Me.btnComandaAndroidIosSetores.Caption = "Setores de Trabalho"
        Me.btnComandaAndroidIosSetores.Name = "btnComandaAndroidIosSetores"
        '
        'btnComandaAndroidIos
        '
        Me.btnComandaAndroidIos.Caption = "Configurar"
        Me.btnComandaAndroidIos.Name = "btnComandaAndroidIos"
        '
        'grupoControleInterno
        '
        Me.grupoControleInterno.Caption = "Controle Interno"
        Me.grupoControleInterno.ImageOptions.LargeImage = CType(resources.GetObject("grupoControleInterno.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.grupoControleInterno.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.btnControleInterno)})
        Me.grupoControleInterno.Name = "grupoControleInterno"
        '
        'btnControleInterno
        '
        Me.btnControleInterno.Caption = "Configurar"
        Me.btnControleInterno.Name = "btnControleInterno"
        '
        'grupoCheckOut
        '
        Me.grupoCheckOut.Caption = "Check-Out"
        Me.grupoCheckOut.ImageOptions.LargeImage = CType(resources.GetObject("grupoCheckOut.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.grupoCheckOut.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.btnCheckOut)})
        Me.grupoCheckOut.Name = "grupoCheckOut"
        Me.grupoCheckOut.Visible = False
        '
        'btnCheckOut
        '
        Me.btnCheckOut.Caption = "Configurar"
        Me.btnCheckOut.Name = "btnCheckOut"
        '
        'grupoTef
        '
        Me.grupoTef.Caption = "TEF"
        Me.grupoTef.ImageOptions.LargeImage = CType(resources.GetObject("grupoTef.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.grupoTef.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.btnTEF)})
        Me.grupoTef.Name = "grupoTef"
        '
        'btnTEF
        '
        Me.btnTEF.Caption = "Configurar"
        Me.btnTEF.Name = "btnTEF"
        '
        'grupoBalanca
        '
        Me.grupoBalanca.Caption = "Balança"
        Me.grupoBalanca.ImageOptions.LargeImage = CType(resources.GetObject("grupoBalanca.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.grupoBalanca.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.btnBalanca)})
        Me.grupoBalanca.Name = "grupoBalanca"
        '
        'btnBalanca
        '
        Me.btnBalanca.Caption = "Configurar"
        Me.btnBalanca.Name = "btnBalanca"
        '
        'grupoTerminalConsultaPreco
        '
        Me.grupoTerminalConsultaPreco.Caption = "Terminal Consulta Preço"
        Me.grupoTerminalConsultaPreco.ImageOptions.LargeImage = CType(resources.GetObject("grupoTerminalConsultaPreco.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.grupoTerminalConsultaPreco.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.btnTerminalConsultaPreco)})
        Me.grupoTerminalConsultaPreco.Name = "grupoTerminalConsultaPreco"
        Me.grupoTerminalConsultaPreco.Visible = False
        '
        'btnTerminalConsultaPreco
        '
        Me.btnTerminalConsultaPreco.Caption = "Configurar"
        Me.btnTerminalConsultaPreco.Name = "btnTerminalConsultaPreco"
        '
        'grupoEstoque
        '
        Me.grupoEstoque.Caption = "Estoque"
        Me.grupoEstoque.Expanded = True
        Me.grupoEstoque.ImageOptions.LargeImage = CType(resources.GetObject("grupoEstoque.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.grupoEstoque.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.btnConfigurarEstoque)})
        Me.grupoEstoque.Name = "grupoEstoque"
        '
        'btnConfigurarEstoque
        '
        Me.btnConfigurarEstoque.Caption = "Configurar"
        Me.btnConfigurarEstoque.Name = "btnConfigurarEstoque"
        '
        'grupoFinanceiro
        '
        Me.grupoFinanceiro.Caption = "Financeiro"
        Me.grupoFinanceiro.ImageOptions.LargeImage = CType(resources.GetObject("grupoFinanceiro.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.grupoFinanceiro.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.btnConfigurar)})
        Me.grupoFinanceiro.Name = "grupoFinanceiro"
        '
        'btnConfigurar
        '
        Me.btnConfigurar.Caption = "Configurar"
        Me.btnConfigurar.Name = "btnConfigurar"
        '
        'grupoBackup
        '
        Me.grupoBackup.Caption = "Backup"
        Me.grupoBackup.ImageOptions.LargeImage = CType(resources.GetObject("grupoBackup.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.grupoBackup.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.btnBackup)})
        Me.grupoBackup.Name = "grupoBackup"
        '
        'btnBackup
        '
        Me.btnBackup.Caption = "Backup"
        Me.btnBackup.Name = "btnBackup"
        '
        'NavBarItem30
        '
        Me.NavBarItem30.Caption = "Definir"
        Me.NavBarItem30.Name = "NavBarItem30"
        '
        'pncBase
        '
        Me.pncBase.AllowTouchScroll = True
        Me.pncBase.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.pncBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pncBase.Location = New System.Drawing.Point(195, 59)
        Me.pncBase.Margin = New System.Windows.Forms.Padding(10)
        Me.pncBase.Name = "pncBase"
        Me.pncBase.Padding = New System.Windows.Forms.Padding(10)
        Me.pncBase.Size = New System.Drawing.Size(819, 676)
        Me.pncBase.TabIndex = 35
        '
        'frm_configuracoes
        '
        Me.AllowFormGlass = DevExpress.Utils.DefaultBoolean.[True]
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1014, 767)
        Me.Controls.Add(Me.pncBase)
        Me.Controls.Add(Me.nvbConfiguracao)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_configuracoes"
        Me.Ribbon = Me.RibbonControl1
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.StatusBar = Me.RibbonStatusBar1
        Me.Text = "Configurações"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nvbConfiguracao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pncBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents nbgDelivery As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarItem1 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents nvbMapa As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarItem2 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarItem3 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarGroup2 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarItem4 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarItem5 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarItem6 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarItem7 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarItem8 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarGroup1 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarGroup3 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents nvbConfiguracao As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents grupoImpressoras As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents btnImpressoraProducao As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents btnImpressoraCaixaBoqueta As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents grupoDelivery As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents btnDeliveryConfiguracao As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents btnDeliveryCadastroKM As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents btnDeliveryMapa As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents btnDeliveryBina As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents grupoFiscal As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents btnFiscalEcf As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents btnFiscalNFCe As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents btnFiscalNFs As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents grupoControleVendas As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents btnVendasGeral As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents btnVendasFechamentoCaixa As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents btnVendasModuloMesaCartao As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents btnVendasBalcao As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents btnVendasControleFinanceiro As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents grupoMicroterminais As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents btnMicroterminais As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents grupoComandaAndroidiOS As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents btnComandaAndroidIos As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents grupoControleInterno As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents grupoIntegracao As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents btnIntegracaoConfiguracao As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents grupoCheckOut As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents btnCheckOut As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents btnVisualizacaoModulos As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents grupoTef As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents btnTEF As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents grupoTerminalConsultaPreco As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents btnTerminalConsultaPreco As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarItem30 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents pncBase As DevExpress.XtraEditors.PanelControl
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents barBtnFechar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents lblVersao As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarHeaderItem1 As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents lblOperador As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnExcluir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblNumeroPC As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnFiscalMensagem As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents btnControleInterno As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents btnMicroterminaisImpressora As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents viewName As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents btnComandaAndroidIosSetores As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents grupoBalanca As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents btnBalanca As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents cboEmpresas As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents btnGerenteVirtual As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents btnConfiguracaoBoqueta As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents btnDeliveryEcommerce As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents grupoFinanceiro As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents btnConfigurar As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents grupoBackup As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents btnBackup As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents grupoEstoque As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents btnConfigurarEstoque As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents btnKds As DevExpress.XtraNavBar.NavBarItem
End Class
