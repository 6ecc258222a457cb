Partial Class frm_operadores_perfil
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: O procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_operadores_perfil))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileViewItemElement5 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement6 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement7 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement8 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TableColumnDefinition2 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition3 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition4 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition2 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableSpan1 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement3 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement4 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.grdUsuariosNomeOperador = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.grdUsuariosCodigoOperador = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.grdUsuariosDataAtualizacao = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.nome_operador_alteracao = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.codigo_operador = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.nome_operador = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.datahora = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.nome_perfil = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.navBarGrp = New DevExpress.XtraNavBar.NavBarGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.NavBarControl1 = New DevExpress.XtraNavBar.NavBarControl()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.lblStatusGravacao = New DevExpress.XtraBars.BarStaticItem()
        Me.pgbStatusLoad = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemProgressBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnHabilitarTodos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDesabilitarTodos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluirPerfil = New DevExpress.XtraBars.BarButtonItem()
        Me.btnNovoPerfil = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimirHistorico = New DevExpress.XtraBars.BarButtonItem()
        Me.btnEditar = New DevExpress.XtraBars.BarButtonItem()
        Me.pgbStatus = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemMarqueeProgressBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemMarqueeProgressBar()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroupNovo = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroupSalvar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroupExcluir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroupHabilita = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroupDesabilita = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpBtnImprimirHistorico = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroupSair = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.cboNomePerfil = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkPerfilMaster = New DevExpress.XtraEditors.CheckEdit()
        Me.grdControlPerfil = New DevExpress.XtraGrid.GridControl()
        Me.grdViewPerfil = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.tabPaneUsuariosHistoricoPerfil = New DevExpress.XtraBars.Navigation.TabPane()
        Me.tabPerfilUsuarios = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.tlGrdControlUsuarios = New DevExpress.XtraGrid.GridControl()
        Me.tlGrdViewUsuarios = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.tabPerfilHistorico = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.DataLayoutControl1 = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.dtpDataFinalHistorico = New DevExpress.XtraEditors.DateEdit()
        Me.dtpDataInicialHistorico = New DevExpress.XtraEditors.DateEdit()
        Me.btnPesquisarHistorico = New DevExpress.XtraEditors.SimpleButton()
        Me.tlGrdControlHistorico = New DevExpress.XtraGrid.GridControl()
        Me.tlGrdViewHistorico = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lcAbaHistorico = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciDtpDataFinal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDtpDataInicial = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnPesquisarHistorico = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrdHistorico = New DevExpress.XtraLayout.LayoutControlItem()
        Me.btnBarArquivoDigital = New DevExpress.XtraNavBar.NavBarItem()
        Me.btnBarAssistencia = New DevExpress.XtraNavBar.NavBarItem()
        Me.btnBarBilheteiro = New DevExpress.XtraNavBar.NavBarItem()
        Me.btnBarCadastro = New DevExpress.XtraNavBar.NavBarItem()
        Me.btnBarCompras = New DevExpress.XtraNavBar.NavBarItem()
        Me.btnBarConfiguracoes = New DevExpress.XtraNavBar.NavBarItem()
        Me.btnBarDocumentos = New DevExpress.XtraNavBar.NavBarItem()
        Me.btnBarEmpresas = New DevExpress.XtraNavBar.NavBarItem()
        Me.btnBarEstoque = New DevExpress.XtraNavBar.NavBarItem()
        Me.btnBarFianceiro = New DevExpress.XtraNavBar.NavBarItem()
        Me.btnBarGw = New DevExpress.XtraNavBar.NavBarItem()
        Me.btnBarImposto = New DevExpress.XtraNavBar.NavBarItem()
        Me.btnBarInformacoes = New DevExpress.XtraNavBar.NavBarItem()
        Me.btnBarNfe = New DevExpress.XtraNavBar.NavBarItem()
        Me.btnBarOrcamento = New DevExpress.XtraNavBar.NavBarItem()
        Me.btnBarPortaria = New DevExpress.XtraNavBar.NavBarItem()
        Me.btnBarRelatorios = New DevExpress.XtraNavBar.NavBarItem()
        Me.btnBarVendas = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarGroupPermissoes = New DevExpress.XtraNavBar.NavBarGroup()
        Me.btnBarBackOffice = New DevExpress.XtraNavBar.NavBarItem()
        Me.navBarCtrlPerfil = New DevExpress.XtraNavBar.NavBarControl()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.cboEstoque = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.chkCboLojas = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.grpBotoesPerfisPreCadastros = New DevExpress.XtraEditors.GroupControl()
        Me.btnGerente = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCaixa = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAdm = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciComboPerfil = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCheckMaster = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciHistorico = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGridPerfil = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLojas = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciEstoque = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMarqueeProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboNomePerfil.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPerfilMaster.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlPerfil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewPerfil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabPaneUsuariosHistoricoPerfil, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPaneUsuariosHistoricoPerfil.SuspendLayout()
        Me.tabPerfilUsuarios.SuspendLayout()
        CType(Me.tlGrdControlUsuarios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tlGrdViewUsuarios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPerfilHistorico.SuspendLayout()
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayoutControl1.SuspendLayout()
        CType(Me.dtpDataFinalHistorico.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDataFinalHistorico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDataInicialHistorico.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDataInicialHistorico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tlGrdControlHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tlGrdViewHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcAbaHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDtpDataFinal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDtpDataInicial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnPesquisarHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.navBarCtrlPerfil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.cboEstoque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCboLojas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBotoesPerfisPreCadastros, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBotoesPerfisPreCadastros.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciComboPerfil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCheckMaster, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGridPerfil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLojas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciEstoque, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdUsuariosNomeOperador
        '
        Me.grdUsuariosNomeOperador.Caption = "Nome Operador"
        Me.grdUsuariosNomeOperador.FieldName = "nome_completo"
        Me.grdUsuariosNomeOperador.Name = "grdUsuariosNomeOperador"
        Me.grdUsuariosNomeOperador.Visible = True
        Me.grdUsuariosNomeOperador.VisibleIndex = 0
        '
        'grdUsuariosCodigoOperador
        '
        Me.grdUsuariosCodigoOperador.Caption = "Codigo Operador"
        Me.grdUsuariosCodigoOperador.FieldName = "codigo"
        Me.grdUsuariosCodigoOperador.Name = "grdUsuariosCodigoOperador"
        Me.grdUsuariosCodigoOperador.Visible = True
        Me.grdUsuariosCodigoOperador.VisibleIndex = 1
        '
        'grdUsuariosDataAtualizacao
        '
        Me.grdUsuariosDataAtualizacao.Caption = "Data Atualização"
        Me.grdUsuariosDataAtualizacao.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.grdUsuariosDataAtualizacao.FieldName = "data_atualizacao"
        Me.grdUsuariosDataAtualizacao.Name = "grdUsuariosDataAtualizacao"
        Me.grdUsuariosDataAtualizacao.Visible = True
        Me.grdUsuariosDataAtualizacao.VisibleIndex = 2
        '
        'nome_operador_alteracao
        '
        Me.nome_operador_alteracao.FieldName = "nome_operador"
        Me.nome_operador_alteracao.Name = "nome_operador_alteracao"
        Me.nome_operador_alteracao.Visible = True
        Me.nome_operador_alteracao.VisibleIndex = 3
        '
        'codigo_operador
        '
        Me.codigo_operador.Caption = "codigo_operador"
        Me.codigo_operador.FieldName = "codigo_operador"
        Me.codigo_operador.Name = "codigo_operador"
        Me.codigo_operador.Visible = True
        Me.codigo_operador.VisibleIndex = 0
        '
        'nome_operador
        '
        Me.nome_operador.Caption = "nome_operador"
        Me.nome_operador.FieldName = "nome_operador"
        Me.nome_operador.Name = "nome_operador"
        Me.nome_operador.Visible = True
        Me.nome_operador.VisibleIndex = 1
        '
        'datahora
        '
        Me.datahora.Caption = "datahora"
        Me.datahora.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.datahora.FieldName = "datahora"
        Me.datahora.Name = "datahora"
        Me.datahora.Visible = True
        Me.datahora.VisibleIndex = 2
        '
        'nome_perfil
        '
        Me.nome_perfil.Caption = "nome_perfil"
        Me.nome_perfil.FieldName = "nome_perfil"
        Me.nome_perfil.Name = "nome_perfil"
        Me.nome_perfil.Visible = True
        Me.nome_perfil.VisibleIndex = 3
        '
        'navBarGrp
        '
        Me.navBarGrp.Caption = "Permissoes"
        Me.navBarGrp.DragDropFlags = CType(0, DevExpress.XtraNavBar.NavBarDragDrop)
        Me.navBarGrp.GroupCaptionUseImage = DevExpress.XtraNavBar.NavBarImage.Large
        Me.navBarGrp.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.LargeIconsList
        Me.navBarGrp.Name = "navBarGrp"
        Me.navBarGrp.NavigationPaneVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(121, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(787, 619)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(117, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(895, 120)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(142, 128)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(697, 531)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'NavBarControl1
        '
        Me.NavBarControl1.Location = New System.Drawing.Point(12, 12)
        Me.NavBarControl1.LookAndFeel.SkinName = "Office 2013"
        Me.NavBarControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.NavBarControl1.Name = "NavBarControl1"
        Me.NavBarControl1.OptionsNavPane.ExpandedWidth = 195
        Me.NavBarControl1.PaintStyleKind = DevExpress.XtraNavBar.NavBarViewKind.NavigationPane
        Me.NavBarControl1.Size = New System.Drawing.Size(195, 499)
        Me.NavBarControl1.TabIndex = 4
        Me.NavBarControl1.View = New DevExpress.XtraNavBar.ViewInfo.SkinNavigationPaneViewInfoRegistrator()
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblEmpresa)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblStatusGravacao)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.pgbStatusLoad)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 648)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1016, 25)
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Id = 13
        Me.lblEmpresa.ImageOptions.Image = CType(resources.GetObject("lblEmpresa.ImageOptions.Image"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        '
        'lblStatusGravacao
        '
        Me.lblStatusGravacao.Caption = "Realizando Operação Aguarde..."
        Me.lblStatusGravacao.Id = 14
        Me.lblStatusGravacao.Name = "lblStatusGravacao"
        Me.lblStatusGravacao.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'pgbStatusLoad
        '
        Me.pgbStatusLoad.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.pgbStatusLoad.Edit = Me.RepositoryItemProgressBar1
        Me.pgbStatusLoad.Id = 17
        Me.pgbStatusLoad.Name = "pgbStatusLoad"
        Me.pgbStatusLoad.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'RepositoryItemProgressBar1
        '
        Me.RepositoryItemProgressBar1.Maximum = 250
        Me.RepositoryItemProgressBar1.Name = "RepositoryItemProgressBar1"
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AllowMinimizeRibbon = False
        Me.RibbonControl1.DrawGroupCaptions = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarButtonItem1, Me.btnVoltar, Me.btnGravar, Me.btnHabilitarTodos, Me.btnDesabilitarTodos, Me.btnExcluirPerfil, Me.btnNovoPerfil, Me.btnImprimirHistorico, Me.lblEmpresa, Me.lblStatusGravacao, Me.btnEditar, Me.pgbStatus, Me.pgbStatusLoad})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 18
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemMarqueeProgressBar1, Me.RepositoryItemProgressBar1})
        Me.RibbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.MacOffice
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowDisplayOptionsMenuButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersInFormCaption = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.ShowQatLocationSelector = False
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1016, 77)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "BarButtonItem1"
        Me.BarButtonItem1.Id = 1
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Sair" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnVoltar.Id = 2
        Me.btnVoltar.ImageOptions.LargeImage = My.Resources.Resources.voltar
        Me.btnVoltar.Name = "btnVoltar"
        '
        'btnGravar
        '
        Me.btnGravar.Caption = "Inserir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btnGravar.Id = 3
        Me.btnGravar.ImageOptions.LargeImage = My.Resources.Resources.save
        Me.btnGravar.LargeWidth = 60
        Me.btnGravar.Name = "btnGravar"
        '
        'btnHabilitarTodos
        '
        Me.btnHabilitarTodos.Caption = "Habilitar Todos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        Me.btnHabilitarTodos.Id = 4
        Me.btnHabilitarTodos.ImageOptions.LargeImage = My.Resources.Resources.check
        Me.btnHabilitarTodos.Name = "btnHabilitarTodos"
        '
        'btnDesabilitarTodos
        '
        Me.btnDesabilitarTodos.Caption = "Desabilitar Todos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F8)"
        Me.btnDesabilitarTodos.Id = 5
        Me.btnDesabilitarTodos.ImageOptions.LargeImage = My.Resources.Resources.unCheck
        Me.btnDesabilitarTodos.Name = "btnDesabilitarTodos"
        '
        'btnExcluirPerfil
        '
        Me.btnExcluirPerfil.Caption = "Excluir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F6)"
        Me.btnExcluirPerfil.Id = 6
        Me.btnExcluirPerfil.ImageOptions.LargeImage = My.Resources.Resources.excluir
        Me.btnExcluirPerfil.Name = "btnExcluirPerfil"
        '
        'btnNovoPerfil
        '
        Me.btnNovoPerfil.Caption = "Novo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        Me.btnNovoPerfil.Id = 8
        Me.btnNovoPerfil.ImageOptions.LargeImage = My.Resources.Resources._new
        Me.btnNovoPerfil.LargeWidth = 60
        Me.btnNovoPerfil.Name = "btnNovoPerfil"
        '
        'btnImprimirHistorico
        '
        Me.btnImprimirHistorico.Caption = "Imprimir Histórico" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F9)"
        Me.btnImprimirHistorico.Id = 10
        Me.btnImprimirHistorico.ImageOptions.LargeImage = My.Resources.Resources.print
        Me.btnImprimirHistorico.Name = "btnImprimirHistorico"
        '
        'btnEditar
        '
        Me.btnEditar.Caption = "Editar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F4)"
        Me.btnEditar.Id = 15
        Me.btnEditar.Name = "btnEditar"
        '
        'pgbStatus
        '
        Me.pgbStatus.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.pgbStatus.Edit = Me.RepositoryItemMarqueeProgressBar1
        Me.pgbStatus.Id = 16
        Me.pgbStatus.Name = "pgbStatus"
        '
        'RepositoryItemMarqueeProgressBar1
        '
        Me.RepositoryItemMarqueeProgressBar1.Name = "RepositoryItemMarqueeProgressBar1"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroupNovo, Me.RibbonPageGroupSalvar, Me.RibbonPageGroupExcluir, Me.RibbonPageGroupHabilita, Me.RibbonPageGroupDesabilita, Me.grpBtnImprimirHistorico, Me.RibbonPageGroupSair})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroupNovo
        '
        Me.RibbonPageGroupNovo.ItemLinks.Add(Me.btnNovoPerfil)
        Me.RibbonPageGroupNovo.Name = "RibbonPageGroupNovo"
        Me.RibbonPageGroupNovo.ShowCaptionButton = False
        '
        'RibbonPageGroupSalvar
        '
        Me.RibbonPageGroupSalvar.ItemLinks.Add(Me.btnGravar)
        Me.RibbonPageGroupSalvar.Name = "RibbonPageGroupSalvar"
        Me.RibbonPageGroupSalvar.ShowCaptionButton = False
        '
        'RibbonPageGroupExcluir
        '
        Me.RibbonPageGroupExcluir.ItemLinks.Add(Me.btnExcluirPerfil)
        Me.RibbonPageGroupExcluir.Name = "RibbonPageGroupExcluir"
        Me.RibbonPageGroupExcluir.ShowCaptionButton = False
        '
        'RibbonPageGroupHabilita
        '
        Me.RibbonPageGroupHabilita.ItemLinks.Add(Me.btnHabilitarTodos)
        Me.RibbonPageGroupHabilita.Name = "RibbonPageGroupHabilita"
        Me.RibbonPageGroupHabilita.ShowCaptionButton = False
        '
        'RibbonPageGroupDesabilita
        '
        Me.RibbonPageGroupDesabilita.ItemLinks.Add(Me.btnDesabilitarTodos)
        Me.RibbonPageGroupDesabilita.Name = "RibbonPageGroupDesabilita"
        Me.RibbonPageGroupDesabilita.ShowCaptionButton = False
        '
        'grpBtnImprimirHistorico
        '
        Me.grpBtnImprimirHistorico.ItemLinks.Add(Me.btnImprimirHistorico)
        Me.grpBtnImprimirHistorico.Name = "grpBtnImprimirHistorico"
        Me.grpBtnImprimirHistorico.Visible = False
        '
        'RibbonPageGroupSair
        '
        Me.RibbonPageGroupSair.ItemLinks.Add(Me.btnVoltar)
        Me.RibbonPageGroupSair.Name = "RibbonPageGroupSair"
        Me.RibbonPageGroupSair.ShowCaptionButton = False
        '
        'cboNomePerfil
        '
        Me.cboNomePerfil.Location = New System.Drawing.Point(15, 34)
        Me.cboNomePerfil.MenuManager = Me.RibbonControl1
        Me.cboNomePerfil.Name = "cboNomePerfil"
        Me.cboNomePerfil.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboNomePerfil.Properties.Appearance.Options.UseFont = True
        Me.cboNomePerfil.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboNomePerfil.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboNomePerfil.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboNomePerfil.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboNomePerfil.Size = New System.Drawing.Size(168, 22)
        Me.cboNomePerfil.TabIndex = 9
        '
        'chkPerfilMaster
        '
        Me.chkPerfilMaster.Location = New System.Drawing.Point(187, 31)
        Me.chkPerfilMaster.MenuManager = Me.RibbonControl1
        Me.chkPerfilMaster.Name = "chkPerfilMaster"
        Me.chkPerfilMaster.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPerfilMaster.Properties.Appearance.Options.UseFont = True
        Me.chkPerfilMaster.Properties.Caption = "Perfil Master"
        Me.chkPerfilMaster.Size = New System.Drawing.Size(94, 20)
        ToolTipTitleItem1.Text = "Restrições"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Habilitando esta opção este perfil irá aparecer junto com os demais perfis no cad" & _
    "astro dos operadores. Se caso não estiver habilitado não será possível inclui-lo" & _
    " em nenhum cadastro."
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Cydarel"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.chkPerfilMaster.SuperTip = SuperToolTip1
        Me.chkPerfilMaster.TabIndex = 10
        '
        'grdControlPerfil
        '
        Me.grdControlPerfil.Location = New System.Drawing.Point(15, 123)
        Me.grdControlPerfil.MainView = Me.grdViewPerfil
        Me.grdControlPerfil.MenuManager = Me.RibbonControl1
        Me.grdControlPerfil.Name = "grdControlPerfil"
        Me.grdControlPerfil.Size = New System.Drawing.Size(564, 433)
        Me.grdControlPerfil.TabIndex = 11
        Me.grdControlPerfil.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPerfil})
        '
        'grdViewPerfil
        '
        Me.grdViewPerfil.GridControl = Me.grdControlPerfil
        Me.grdViewPerfil.Name = "grdViewPerfil"
        Me.grdViewPerfil.OptionsBehavior.SmartVertScrollBar = False
        Me.grdViewPerfil.OptionsView.GroupDrawMode = DevExpress.XtraGrid.Views.Grid.GroupDrawMode.Office
        Me.grdViewPerfil.OptionsView.ShowGroupPanel = False
        '
        'tabPaneUsuariosHistoricoPerfil
        '
        Me.tabPaneUsuariosHistoricoPerfil.AllowCollapse = DevExpress.Utils.DefaultBoolean.[Default]
        Me.tabPaneUsuariosHistoricoPerfil.Controls.Add(Me.tabPerfilUsuarios)
        Me.tabPaneUsuariosHistoricoPerfil.Controls.Add(Me.tabPerfilHistorico)
        Me.tabPaneUsuariosHistoricoPerfil.Location = New System.Drawing.Point(583, 15)
        Me.tabPaneUsuariosHistoricoPerfil.Name = "tabPaneUsuariosHistoricoPerfil"
        Me.tabPaneUsuariosHistoricoPerfil.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.tabPerfilUsuarios, Me.tabPerfilHistorico})
        Me.tabPaneUsuariosHistoricoPerfil.RegularSize = New System.Drawing.Size(250, 541)
        Me.tabPaneUsuariosHistoricoPerfil.SelectedPage = Me.tabPerfilUsuarios
        Me.tabPaneUsuariosHistoricoPerfil.Size = New System.Drawing.Size(250, 541)
        Me.tabPaneUsuariosHistoricoPerfil.TabAlignment = DevExpress.XtraEditors.Alignment.Far
        Me.tabPaneUsuariosHistoricoPerfil.TabIndex = 12
        '
        'tabPerfilUsuarios
        '
        Me.tabPerfilUsuarios.Caption = "Lista de Usuários"
        Me.tabPerfilUsuarios.Controls.Add(Me.tlGrdControlUsuarios)
        Me.tabPerfilUsuarios.Name = "tabPerfilUsuarios"
        Me.tabPerfilUsuarios.Size = New System.Drawing.Size(250, 516)
        '
        'tlGrdControlUsuarios
        '
        Me.tlGrdControlUsuarios.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlGrdControlUsuarios.Location = New System.Drawing.Point(0, 0)
        Me.tlGrdControlUsuarios.MainView = Me.tlGrdViewUsuarios
        Me.tlGrdControlUsuarios.MenuManager = Me.RibbonControl1
        Me.tlGrdControlUsuarios.Name = "tlGrdControlUsuarios"
        Me.tlGrdControlUsuarios.Size = New System.Drawing.Size(250, 516)
        Me.tlGrdControlUsuarios.TabIndex = 4
        Me.tlGrdControlUsuarios.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tlGrdViewUsuarios})
        '
        'tlGrdViewUsuarios
        '
        Me.tlGrdViewUsuarios.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.grdUsuariosNomeOperador, Me.grdUsuariosCodigoOperador, Me.grdUsuariosDataAtualizacao, Me.nome_operador_alteracao})
        Me.tlGrdViewUsuarios.GridControl = Me.tlGrdControlUsuarios
        Me.tlGrdViewUsuarios.Name = "tlGrdViewUsuarios"
        Me.tlGrdViewUsuarios.OptionsTiles.GroupTextPadding = New System.Windows.Forms.Padding(12, 8, 12, 8)
        Me.tlGrdViewUsuarios.OptionsTiles.IndentBetweenGroups = 0
        Me.tlGrdViewUsuarios.OptionsTiles.IndentBetweenItems = 0
        Me.tlGrdViewUsuarios.OptionsTiles.ItemSize = New System.Drawing.Size(216, 84)
        Me.tlGrdViewUsuarios.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.Kanban
        Me.tlGrdViewUsuarios.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tlGrdViewUsuarios.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        Me.tlGrdViewUsuarios.OptionsTiles.RowCount = 0
        Me.tlGrdViewUsuarios.TileColumns.Add(TableColumnDefinition1)
        Me.tlGrdViewUsuarios.TileRows.Add(TableRowDefinition1)
        TileViewItemElement5.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement5.Appearance.Normal.Options.UseFont = True
        TileViewItemElement5.Appearance.Normal.Options.UseTextOptions = True
        TileViewItemElement5.Appearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        TileViewItemElement5.Column = Me.grdUsuariosNomeOperador
        TileViewItemElement5.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement5.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement5.Text = "grdUsuariosNomeOperador"
        TileViewItemElement5.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement6.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement6.Appearance.Normal.Options.UseFont = True
        TileViewItemElement6.Column = Me.grdUsuariosCodigoOperador
        TileViewItemElement6.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement6.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement6.Text = "grdUsuariosCodigoOperador"
        TileViewItemElement6.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement7.Column = Me.grdUsuariosDataAtualizacao
        TileViewItemElement7.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement7.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement7.Text = "grdUsuariosDataAtualizacao"
        TileViewItemElement7.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        TileViewItemElement8.Column = Me.nome_operador_alteracao
        TileViewItemElement8.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement8.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement8.Text = "nome_operador_alteracao"
        TileViewItemElement8.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft
        Me.tlGrdViewUsuarios.TileTemplate.Add(TileViewItemElement5)
        Me.tlGrdViewUsuarios.TileTemplate.Add(TileViewItemElement6)
        Me.tlGrdViewUsuarios.TileTemplate.Add(TileViewItemElement7)
        Me.tlGrdViewUsuarios.TileTemplate.Add(TileViewItemElement8)
        '
        'tabPerfilHistorico
        '
        Me.tabPerfilHistorico.Caption = "Histórico de  Excluídos"
        Me.tabPerfilHistorico.Controls.Add(Me.DataLayoutControl1)
        Me.tabPerfilHistorico.Name = "tabPerfilHistorico"
        Me.tabPerfilHistorico.Size = New System.Drawing.Size(250, 512)
        '
        'DataLayoutControl1
        '
        Me.DataLayoutControl1.Controls.Add(Me.dtpDataFinalHistorico)
        Me.DataLayoutControl1.Controls.Add(Me.dtpDataInicialHistorico)
        Me.DataLayoutControl1.Controls.Add(Me.btnPesquisarHistorico)
        Me.DataLayoutControl1.Controls.Add(Me.tlGrdControlHistorico)
        Me.DataLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.DataLayoutControl1.Name = "DataLayoutControl1"
        Me.DataLayoutControl1.Root = Me.lcAbaHistorico
        Me.DataLayoutControl1.Size = New System.Drawing.Size(250, 512)
        Me.DataLayoutControl1.TabIndex = 0
        Me.DataLayoutControl1.Text = "DataLayoutControl1"
        '
        'dtpDataFinalHistorico
        '
        Me.dtpDataFinalHistorico.EditValue = Nothing
        Me.dtpDataFinalHistorico.Location = New System.Drawing.Point(105, 28)
        Me.dtpDataFinalHistorico.MenuManager = Me.RibbonControl1
        Me.dtpDataFinalHistorico.Name = "dtpDataFinalHistorico"
        Me.dtpDataFinalHistorico.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpDataFinalHistorico.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpDataFinalHistorico.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDataFinalHistorico.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDataFinalHistorico.Size = New System.Drawing.Size(84, 20)
        Me.dtpDataFinalHistorico.StyleController = Me.DataLayoutControl1
        Me.dtpDataFinalHistorico.TabIndex = 7
        '
        'dtpDataInicialHistorico
        '
        Me.dtpDataInicialHistorico.EditValue = Nothing
        Me.dtpDataInicialHistorico.Location = New System.Drawing.Point(12, 28)
        Me.dtpDataInicialHistorico.MenuManager = Me.RibbonControl1
        Me.dtpDataInicialHistorico.Name = "dtpDataInicialHistorico"
        Me.dtpDataInicialHistorico.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpDataInicialHistorico.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpDataInicialHistorico.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDataInicialHistorico.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDataInicialHistorico.Size = New System.Drawing.Size(89, 20)
        Me.dtpDataInicialHistorico.StyleController = Me.DataLayoutControl1
        Me.dtpDataInicialHistorico.TabIndex = 6
        '
        'btnPesquisarHistorico
        '
        Me.btnPesquisarHistorico.ImageOptions.Image = CType(resources.GetObject("btnPesquisarHistorico.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPesquisarHistorico.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnPesquisarHistorico.Location = New System.Drawing.Point(193, 12)
        Me.btnPesquisarHistorico.Name = "btnPesquisarHistorico"
        Me.btnPesquisarHistorico.Size = New System.Drawing.Size(45, 40)
        Me.btnPesquisarHistorico.StyleController = Me.DataLayoutControl1
        Me.btnPesquisarHistorico.TabIndex = 5
        '
        'tlGrdControlHistorico
        '
        Me.tlGrdControlHistorico.Location = New System.Drawing.Point(12, 56)
        Me.tlGrdControlHistorico.MainView = Me.tlGrdViewHistorico
        Me.tlGrdControlHistorico.MenuManager = Me.RibbonControl1
        Me.tlGrdControlHistorico.Name = "tlGrdControlHistorico"
        Me.tlGrdControlHistorico.Size = New System.Drawing.Size(226, 444)
        Me.tlGrdControlHistorico.TabIndex = 0
        Me.tlGrdControlHistorico.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tlGrdViewHistorico, Me.GridView1})
        '
        'tlGrdViewHistorico
        '
        Me.tlGrdViewHistorico.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.codigo_operador, Me.nome_operador, Me.datahora, Me.nome_perfil})
        Me.tlGrdViewHistorico.GridControl = Me.tlGrdControlHistorico
        Me.tlGrdViewHistorico.Name = "tlGrdViewHistorico"
        Me.tlGrdViewHistorico.OptionsTiles.GroupTextPadding = New System.Windows.Forms.Padding(12, 8, 12, 8)
        Me.tlGrdViewHistorico.OptionsTiles.IndentBetweenGroups = 0
        Me.tlGrdViewHistorico.OptionsTiles.IndentBetweenItems = 0
        Me.tlGrdViewHistorico.OptionsTiles.ItemSize = New System.Drawing.Size(294, 50)
        Me.tlGrdViewHistorico.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.Kanban
        Me.tlGrdViewHistorico.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tlGrdViewHistorico.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        Me.tlGrdViewHistorico.OptionsTiles.RowCount = 0
        TableColumnDefinition2.Length.Value = 40.0R
        TableColumnDefinition3.Length.Value = 0.0R
        TableColumnDefinition4.Length.Value = 230.0R
        Me.tlGrdViewHistorico.TileColumns.Add(TableColumnDefinition2)
        Me.tlGrdViewHistorico.TileColumns.Add(TableColumnDefinition3)
        Me.tlGrdViewHistorico.TileColumns.Add(TableColumnDefinition4)
        Me.tlGrdViewHistorico.TileRows.Add(TableRowDefinition2)
        TableSpan1.ColumnSpan = 2
        Me.tlGrdViewHistorico.TileSpans.Add(TableSpan1)
        TileViewItemElement1.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement1.Appearance.Normal.Options.UseFont = True
        TileViewItemElement1.Column = Me.codigo_operador
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement1.Text = "codigo_operador"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement2.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement2.Appearance.Normal.Options.UseFont = True
        TileViewItemElement2.Appearance.Normal.Options.UseTextOptions = True
        TileViewItemElement2.Appearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        TileViewItemElement2.Column = Me.nome_operador
        TileViewItemElement2.ColumnIndex = 2
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement2.Text = "nome_operador"
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement3.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement3.Appearance.Normal.Options.UseFont = True
        TileViewItemElement3.Column = Me.datahora
        TileViewItemElement3.ColumnIndex = 2
        TileViewItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement3.Text = "datahora"
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        TileViewItemElement4.Appearance.Normal.Options.UseTextOptions = True
        TileViewItemElement4.Appearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        TileViewItemElement4.Column = Me.nome_perfil
        TileViewItemElement4.ColumnIndex = 2
        TileViewItemElement4.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement4.Text = "nome_perfil"
        TileViewItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft
        Me.tlGrdViewHistorico.TileTemplate.Add(TileViewItemElement1)
        Me.tlGrdViewHistorico.TileTemplate.Add(TileViewItemElement2)
        Me.tlGrdViewHistorico.TileTemplate.Add(TileViewItemElement3)
        Me.tlGrdViewHistorico.TileTemplate.Add(TileViewItemElement4)
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.tlGrdControlHistorico
        Me.GridView1.Name = "GridView1"
        '
        'lcAbaHistorico
        '
        Me.lcAbaHistorico.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcAbaHistorico.GroupBordersVisible = False
        Me.lcAbaHistorico.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciDtpDataFinal, Me.lciDtpDataInicial, Me.lciBtnPesquisarHistorico, Me.lciGrdHistorico})
        Me.lcAbaHistorico.Name = "lcAbaHistorico"
        Me.lcAbaHistorico.Size = New System.Drawing.Size(250, 512)
        Me.lcAbaHistorico.TextVisible = False
        '
        'lciDtpDataFinal
        '
        Me.lciDtpDataFinal.Control = Me.dtpDataFinalHistorico
        Me.lciDtpDataFinal.Location = New System.Drawing.Point(93, 0)
        Me.lciDtpDataFinal.MaxSize = New System.Drawing.Size(104, 0)
        Me.lciDtpDataFinal.MinSize = New System.Drawing.Size(1, 40)
        Me.lciDtpDataFinal.Name = "lciDtpDataFinal"
        Me.lciDtpDataFinal.Size = New System.Drawing.Size(88, 44)
        Me.lciDtpDataFinal.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDtpDataFinal.Text = "Data Final"
        Me.lciDtpDataFinal.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDtpDataFinal.TextSize = New System.Drawing.Size(53, 13)
        '
        'lciDtpDataInicial
        '
        Me.lciDtpDataInicial.Control = Me.dtpDataInicialHistorico
        Me.lciDtpDataInicial.Location = New System.Drawing.Point(0, 0)
        Me.lciDtpDataInicial.MaxSize = New System.Drawing.Size(104, 0)
        Me.lciDtpDataInicial.MinSize = New System.Drawing.Size(1, 40)
        Me.lciDtpDataInicial.Name = "lciDtpDataInicial"
        Me.lciDtpDataInicial.Size = New System.Drawing.Size(93, 44)
        Me.lciDtpDataInicial.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDtpDataInicial.Text = "Data Inicial"
        Me.lciDtpDataInicial.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDtpDataInicial.TextSize = New System.Drawing.Size(53, 13)
        '
        'lciBtnPesquisarHistorico
        '
        Me.lciBtnPesquisarHistorico.Control = Me.btnPesquisarHistorico
        Me.lciBtnPesquisarHistorico.Location = New System.Drawing.Point(181, 0)
        Me.lciBtnPesquisarHistorico.MaxSize = New System.Drawing.Size(49, 44)
        Me.lciBtnPesquisarHistorico.MinSize = New System.Drawing.Size(49, 44)
        Me.lciBtnPesquisarHistorico.Name = "lciBtnPesquisarHistorico"
        Me.lciBtnPesquisarHistorico.Size = New System.Drawing.Size(49, 44)
        Me.lciBtnPesquisarHistorico.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnPesquisarHistorico.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnPesquisarHistorico.TextVisible = False
        '
        'lciGrdHistorico
        '
        Me.lciGrdHistorico.Control = Me.tlGrdControlHistorico
        Me.lciGrdHistorico.Location = New System.Drawing.Point(0, 44)
        Me.lciGrdHistorico.Name = "lciGrdHistorico"
        Me.lciGrdHistorico.Size = New System.Drawing.Size(230, 448)
        Me.lciGrdHistorico.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrdHistorico.TextVisible = False
        '
        'btnBarArquivoDigital
        '
        Me.btnBarArquivoDigital.Caption = "Arquivo Digital"
        Me.btnBarArquivoDigital.ImageOptions.LargeImage = CType(resources.GetObject("btnBarArquivoDigital.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnBarArquivoDigital.Name = "btnBarArquivoDigital"
        Me.btnBarArquivoDigital.Visible = False
        '
        'btnBarAssistencia
        '
        Me.btnBarAssistencia.Caption = "Assistência"
        Me.btnBarAssistencia.ImageOptions.LargeImage = CType(resources.GetObject("btnBarAssistencia.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnBarAssistencia.Name = "btnBarAssistencia"
        Me.btnBarAssistencia.Visible = False
        '
        'btnBarBilheteiro
        '
        Me.btnBarBilheteiro.Caption = "Bilheteiro"
        Me.btnBarBilheteiro.ImageOptions.LargeImage = CType(resources.GetObject("btnBarBilheteiro.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnBarBilheteiro.Name = "btnBarBilheteiro"
        '
        'btnBarCadastro
        '
        Me.btnBarCadastro.Caption = "Cadastros"
        Me.btnBarCadastro.ImageOptions.LargeImage = CType(resources.GetObject("btnBarCadastro.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnBarCadastro.Name = "btnBarCadastro"
        '
        'btnBarCompras
        '
        Me.btnBarCompras.Caption = "Compras"
        Me.btnBarCompras.ImageOptions.LargeImage = CType(resources.GetObject("btnBarCompras.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnBarCompras.Name = "btnBarCompras"
        Me.btnBarCompras.Visible = False
        '
        'btnBarConfiguracoes
        '
        Me.btnBarConfiguracoes.Caption = "Configurações"
        Me.btnBarConfiguracoes.ImageOptions.LargeImage = CType(resources.GetObject("btnBarConfiguracoes.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnBarConfiguracoes.Name = "btnBarConfiguracoes"
        '
        'btnBarDocumentos
        '
        Me.btnBarDocumentos.Caption = "Documentos"
        Me.btnBarDocumentos.ImageOptions.LargeImage = CType(resources.GetObject("btnBarDocumentos.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnBarDocumentos.Name = "btnBarDocumentos"
        Me.btnBarDocumentos.Visible = False
        '
        'btnBarEmpresas
        '
        Me.btnBarEmpresas.Caption = "Empresas"
        Me.btnBarEmpresas.ImageOptions.LargeImage = CType(resources.GetObject("btnBarEmpresas.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnBarEmpresas.Name = "btnBarEmpresas"
        Me.btnBarEmpresas.Visible = False
        '
        'btnBarEstoque
        '
        Me.btnBarEstoque.Caption = "Estoque"
        Me.btnBarEstoque.ImageOptions.LargeImage = CType(resources.GetObject("btnBarEstoque.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnBarEstoque.Name = "btnBarEstoque"
        Me.btnBarEstoque.Visible = False
        '
        'btnBarFianceiro
        '
        Me.btnBarFianceiro.Caption = "Financeiro"
        Me.btnBarFianceiro.ImageOptions.LargeImage = CType(resources.GetObject("btnBarFianceiro.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnBarFianceiro.Name = "btnBarFianceiro"
        '
        'btnBarGw
        '
        Me.btnBarGw.Caption = "Cydarel"
        Me.btnBarGw.ImageOptions.LargeImage = CType(resources.GetObject("btnBarGw.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnBarGw.Name = "btnBarGw"
        '
        'btnBarImposto
        '
        Me.btnBarImposto.Caption = "Imposto"
        Me.btnBarImposto.ImageOptions.LargeImage = CType(resources.GetObject("btnBarImposto.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnBarImposto.Name = "btnBarImposto"
        '
        'btnBarInformacoes
        '
        Me.btnBarInformacoes.Caption = "Informações e Alertas"
        Me.btnBarInformacoes.ImageOptions.LargeImage = CType(resources.GetObject("btnBarInformacoes.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnBarInformacoes.Name = "btnBarInformacoes"
        Me.btnBarInformacoes.Visible = False
        '
        'btnBarNfe
        '
        Me.btnBarNfe.Caption = "NFE"
        Me.btnBarNfe.ImageOptions.LargeImage = CType(resources.GetObject("btnBarNfe.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnBarNfe.Name = "btnBarNfe"
        Me.btnBarNfe.Visible = False
        '
        'btnBarOrcamento
        '
        Me.btnBarOrcamento.Caption = "Orçamento"
        Me.btnBarOrcamento.ImageOptions.LargeImage = CType(resources.GetObject("btnBarOrcamento.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnBarOrcamento.Name = "btnBarOrcamento"
        Me.btnBarOrcamento.Visible = False
        '
        'btnBarPortaria
        '
        Me.btnBarPortaria.Caption = "Portaria"
        Me.btnBarPortaria.ImageOptions.LargeImage = CType(resources.GetObject("btnBarPortaria.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnBarPortaria.Name = "btnBarPortaria"
        '
        'btnBarRelatorios
        '
        Me.btnBarRelatorios.Caption = "Relatórios"
        Me.btnBarRelatorios.ImageOptions.LargeImage = CType(resources.GetObject("btnBarRelatorios.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnBarRelatorios.Name = "btnBarRelatorios"
        '
        'btnBarVendas
        '
        Me.btnBarVendas.Caption = "Vendas"
        Me.btnBarVendas.ImageOptions.LargeImage = CType(resources.GetObject("btnBarVendas.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnBarVendas.Name = "btnBarVendas"
        '
        'NavBarGroupPermissoes
        '
        Me.NavBarGroupPermissoes.Caption = "Permissões"
        Me.NavBarGroupPermissoes.Expanded = True
        Me.NavBarGroupPermissoes.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.SmallIconsText
        Me.NavBarGroupPermissoes.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.btnBarArquivoDigital), New DevExpress.XtraNavBar.NavBarItemLink(Me.btnBarAssistencia), New DevExpress.XtraNavBar.NavBarItemLink(Me.btnBarBackOffice), New DevExpress.XtraNavBar.NavBarItemLink(Me.btnBarBilheteiro), New DevExpress.XtraNavBar.NavBarItemLink(Me.btnBarCadastro), New DevExpress.XtraNavBar.NavBarItemLink(Me.btnBarCompras), New DevExpress.XtraNavBar.NavBarItemLink(Me.btnBarConfiguracoes), New DevExpress.XtraNavBar.NavBarItemLink(Me.btnBarDocumentos), New DevExpress.XtraNavBar.NavBarItemLink(Me.btnBarEmpresas), New DevExpress.XtraNavBar.NavBarItemLink(Me.btnBarEstoque), New DevExpress.XtraNavBar.NavBarItemLink(Me.btnBarFianceiro), New DevExpress.XtraNavBar.NavBarItemLink(Me.btnBarGw), New DevExpress.XtraNavBar.NavBarItemLink(Me.btnBarImposto), New DevExpress.XtraNavBar.NavBarItemLink(Me.btnBarInformacoes), New DevExpress.XtraNavBar.NavBarItemLink(Me.btnBarNfe), New DevExpress.XtraNavBar.NavBarItemLink(Me.btnBarOrcamento), New DevExpress.XtraNavBar.NavBarItemLink(Me.btnBarPortaria), New DevExpress.XtraNavBar.NavBarItemLink(Me.btnBarRelatorios), New DevExpress.XtraNavBar.NavBarItemLink(Me.btnBarVendas)})
        Me.NavBarGroupPermissoes.Name = "NavBarGroupPermissoes"
        Me.NavBarGroupPermissoes.NavigationPaneVisible = False
        Me.NavBarGroupPermissoes.TopVisibleLinkIndex = 6
        '
        'btnBarBackOffice
        '
        Me.btnBarBackOffice.Caption = "Back Office"
        Me.btnBarBackOffice.ImageOptions.LargeImage = CType(resources.GetObject("btnBarBackOffice.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnBarBackOffice.Name = "btnBarBackOffice"
        '
        'navBarCtrlPerfil
        '
        Me.navBarCtrlPerfil.ActiveGroup = Me.NavBarGroupPermissoes
        Me.navBarCtrlPerfil.Dock = System.Windows.Forms.DockStyle.Left
        Me.navBarCtrlPerfil.DragDropFlags = CType(0, DevExpress.XtraNavBar.NavBarDragDrop)
        Me.navBarCtrlPerfil.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroupPermissoes})
        Me.navBarCtrlPerfil.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.btnBarArquivoDigital, Me.btnBarAssistencia, Me.btnBarBilheteiro, Me.btnBarCadastro, Me.btnBarCompras, Me.btnBarConfiguracoes, Me.btnBarDocumentos, Me.btnBarEmpresas, Me.btnBarEstoque, Me.btnBarFianceiro, Me.btnBarGw, Me.btnBarImposto, Me.btnBarInformacoes, Me.btnBarNfe, Me.btnBarOrcamento, Me.btnBarPortaria, Me.btnBarRelatorios, Me.btnBarVendas, Me.btnBarBackOffice})
        Me.navBarCtrlPerfil.Location = New System.Drawing.Point(0, 77)
        Me.navBarCtrlPerfil.Name = "navBarCtrlPerfil"
        Me.navBarCtrlPerfil.OptionsNavPane.ExpandedWidth = 168
        Me.navBarCtrlPerfil.OptionsNavPane.ShowOverflowPanel = False
        Me.navBarCtrlPerfil.OptionsNavPane.ShowSplitter = False
        Me.navBarCtrlPerfil.PaintStyleKind = DevExpress.XtraNavBar.NavBarViewKind.NavigationPane
        Me.navBarCtrlPerfil.Size = New System.Drawing.Size(168, 571)
        Me.navBarCtrlPerfil.TabIndex = 13
        Me.navBarCtrlPerfil.Text = "NavBarControl2"
        '
        'lcBase
        '
        Me.lcBase.Controls.Add(Me.cboEstoque)
        Me.lcBase.Controls.Add(Me.chkCboLojas)
        Me.lcBase.Controls.Add(Me.grpBotoesPerfisPreCadastros)
        Me.lcBase.Controls.Add(Me.tabPaneUsuariosHistoricoPerfil)
        Me.lcBase.Controls.Add(Me.grdControlPerfil)
        Me.lcBase.Controls.Add(Me.chkPerfilMaster)
        Me.lcBase.Controls.Add(Me.cboNomePerfil)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(168, 77)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(460, 296, 650, 400))
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.LayoutControlGroup1
        Me.lcBase.Size = New System.Drawing.Size(848, 571)
        Me.lcBase.TabIndex = 16
        Me.lcBase.Text = "LayoutControl1"
        '
        'cboEstoque
        '
        Me.cboEstoque.Location = New System.Drawing.Point(429, 31)
        Me.cboEstoque.MenuManager = Me.RibbonControl1
        Me.cboEstoque.Name = "cboEstoque"
        Me.cboEstoque.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboEstoque.Size = New System.Drawing.Size(150, 20)
        Me.cboEstoque.TabIndex = 15
        '
        'chkCboLojas
        '
        Me.chkCboLojas.Location = New System.Drawing.Point(285, 31)
        Me.chkCboLojas.MenuManager = Me.RibbonControl1
        Me.chkCboLojas.Name = "chkCboLojas"
        Me.chkCboLojas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.chkCboLojas.Properties.PopupSizeable = False
        Me.chkCboLojas.Properties.SelectAllItemCaption = "Selecionar Todas"
        Me.chkCboLojas.Size = New System.Drawing.Size(140, 20)
        Me.chkCboLojas.TabIndex = 14
        '
        'grpBotoesPerfisPreCadastros
        '
        Me.grpBotoesPerfisPreCadastros.Appearance.BackColor = System.Drawing.Color.White
        Me.grpBotoesPerfisPreCadastros.Appearance.Options.UseBackColor = True
        Me.grpBotoesPerfisPreCadastros.Controls.Add(Me.btnGerente)
        Me.grpBotoesPerfisPreCadastros.Controls.Add(Me.btnCaixa)
        Me.grpBotoesPerfisPreCadastros.Controls.Add(Me.btnAdm)
        Me.grpBotoesPerfisPreCadastros.Location = New System.Drawing.Point(15, 69)
        Me.grpBotoesPerfisPreCadastros.MaximumSize = New System.Drawing.Size(0, 50)
        Me.grpBotoesPerfisPreCadastros.MinimumSize = New System.Drawing.Size(0, 50)
        Me.grpBotoesPerfisPreCadastros.Name = "grpBotoesPerfisPreCadastros"
        Me.grpBotoesPerfisPreCadastros.Size = New System.Drawing.Size(564, 50)
        Me.grpBotoesPerfisPreCadastros.TabIndex = 13
        Me.grpBotoesPerfisPreCadastros.Text = "Pré Cadastros"
        '
        'btnGerente
        '
        Me.btnGerente.Location = New System.Drawing.Point(164, 23)
        Me.btnGerente.Name = "btnGerente"
        Me.btnGerente.Size = New System.Drawing.Size(75, 23)
        Me.btnGerente.TabIndex = 2
        Me.btnGerente.Text = "Gerente"
        '
        'btnCaixa
        '
        Me.btnCaixa.Location = New System.Drawing.Point(84, 23)
        Me.btnCaixa.Name = "btnCaixa"
        Me.btnCaixa.Size = New System.Drawing.Size(75, 23)
        Me.btnCaixa.TabIndex = 1
        Me.btnCaixa.Text = "Caixa"
        '
        'btnAdm
        '
        Me.btnAdm.Location = New System.Drawing.Point(3, 23)
        Me.btnAdm.Name = "btnAdm"
        Me.btnAdm.Size = New System.Drawing.Size(75, 23)
        Me.btnAdm.TabIndex = 0
        Me.btnAdm.Text = "ADM"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(848, 571)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(848, 571)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciComboPerfil, Me.lciCheckMaster, Me.lciHistorico, Me.lciGridPerfil, Me.LayoutControlItem1, Me.lciLojas, Me.lciEstoque})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(822, 545)
        '
        'lciComboPerfil
        '
        Me.lciComboPerfil.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciComboPerfil.AppearanceItemCaption.Options.UseFont = True
        Me.lciComboPerfil.Control = Me.cboNomePerfil
        Me.lciComboPerfil.Location = New System.Drawing.Point(0, 0)
        Me.lciComboPerfil.MinSize = New System.Drawing.Size(54, 45)
        Me.lciComboPerfil.Name = "lciComboPerfil"
        Me.lciComboPerfil.Size = New System.Drawing.Size(172, 54)
        Me.lciComboPerfil.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciComboPerfil.Text = "Perfil"
        Me.lciComboPerfil.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciComboPerfil.TextSize = New System.Drawing.Size(39, 16)
        '
        'lciCheckMaster
        '
        Me.lciCheckMaster.Control = Me.chkPerfilMaster
        Me.lciCheckMaster.CustomizationFormText = " lciCheckMaster"
        Me.lciCheckMaster.Location = New System.Drawing.Point(172, 0)
        Me.lciCheckMaster.MaxSize = New System.Drawing.Size(98, 54)
        Me.lciCheckMaster.MinSize = New System.Drawing.Size(98, 54)
        Me.lciCheckMaster.Name = "lciCheckMaster"
        Me.lciCheckMaster.Size = New System.Drawing.Size(98, 54)
        Me.lciCheckMaster.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCheckMaster.Text = " "
        Me.lciCheckMaster.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCheckMaster.TextSize = New System.Drawing.Size(39, 13)
        '
        'lciHistorico
        '
        Me.lciHistorico.Control = Me.tabPaneUsuariosHistoricoPerfil
        Me.lciHistorico.Location = New System.Drawing.Point(568, 0)
        Me.lciHistorico.MaxSize = New System.Drawing.Size(254, 0)
        Me.lciHistorico.MinSize = New System.Drawing.Size(254, 24)
        Me.lciHistorico.Name = "lciHistorico"
        Me.lciHistorico.Size = New System.Drawing.Size(254, 545)
        Me.lciHistorico.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciHistorico.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciHistorico.TextSize = New System.Drawing.Size(0, 0)
        Me.lciHistorico.TextVisible = False
        '
        'lciGridPerfil
        '
        Me.lciGridPerfil.Control = Me.grdControlPerfil
        Me.lciGridPerfil.Location = New System.Drawing.Point(0, 108)
        Me.lciGridPerfil.MinSize = New System.Drawing.Size(104, 24)
        Me.lciGridPerfil.Name = "lciGridPerfil"
        Me.lciGridPerfil.Size = New System.Drawing.Size(568, 437)
        Me.lciGridPerfil.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGridPerfil.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGridPerfil.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grpBotoesPerfisPreCadastros
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 54)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(0, 54)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(5, 54)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(568, 54)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "lciPreCadastros"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'lciLojas
        '
        Me.lciLojas.Control = Me.chkCboLojas
        Me.lciLojas.Location = New System.Drawing.Point(270, 0)
        Me.lciLojas.MaxSize = New System.Drawing.Size(154, 0)
        Me.lciLojas.MinSize = New System.Drawing.Size(144, 40)
        Me.lciLojas.Name = "lciLojas"
        Me.lciLojas.Size = New System.Drawing.Size(144, 54)
        Me.lciLojas.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciLojas.Text = "Lojas"
        Me.lciLojas.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciLojas.TextSize = New System.Drawing.Size(39, 13)
        '
        'lciEstoque
        '
        Me.lciEstoque.Control = Me.cboEstoque
        Me.lciEstoque.Location = New System.Drawing.Point(414, 0)
        Me.lciEstoque.MaxSize = New System.Drawing.Size(154, 0)
        Me.lciEstoque.MinSize = New System.Drawing.Size(154, 24)
        Me.lciEstoque.Name = "lciEstoque"
        Me.lciEstoque.Size = New System.Drawing.Size(154, 54)
        Me.lciEstoque.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciEstoque.Text = "Estoque"
        Me.lciEstoque.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciEstoque.TextSize = New System.Drawing.Size(39, 13)
        '
        'frm_operadores_perfil
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 673)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.navBarCtrlPerfil)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_operadores_perfil"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Perfil"
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMarqueeProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboNomePerfil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPerfilMaster.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlPerfil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewPerfil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabPaneUsuariosHistoricoPerfil, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPaneUsuariosHistoricoPerfil.ResumeLayout(False)
        Me.tabPerfilUsuarios.ResumeLayout(False)
        CType(Me.tlGrdControlUsuarios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tlGrdViewUsuarios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPerfilHistorico.ResumeLayout(False)
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayoutControl1.ResumeLayout(False)
        CType(Me.dtpDataFinalHistorico.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDataFinalHistorico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDataInicialHistorico.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDataInicialHistorico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tlGrdControlHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tlGrdViewHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcAbaHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDtpDataFinal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDtpDataInicial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnPesquisarHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.navBarCtrlPerfil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.cboEstoque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCboLojas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBotoesPerfisPreCadastros, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBotoesPerfisPreCadastros.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciComboPerfil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCheckMaster, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGridPerfil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLojas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciEstoque, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
