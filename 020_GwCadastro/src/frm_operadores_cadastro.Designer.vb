<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_operadores_cadastro
    Inherits DevExpress.XtraEditors.XtraForm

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
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_operadores_cadastro))
        Dim WindowsUIButtonImageOptions1 As DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions = New DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions()
        Dim WindowsUIButtonImageOptions2 As DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions = New DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions()
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition2 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition3 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition2 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition3 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition4 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition5 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableSpan1 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan2 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TileViewItemElement14 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement15 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement16 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement17 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement18 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement19 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement20 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement21 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TableColumnDefinition4 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition6 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition7 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileViewItemElement22 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement23 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.cep = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.endereco = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.numero = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.bairro = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.complemento = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.cidade = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.estado = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tlColunaHistoricoOperador = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tlHistoricoOperadorLog = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.municipio = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.telfixo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.email = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.celular = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.referencia = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDesabilitar = New DevExpress.XtraBars.BarButtonItem()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.btnSair = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimirHistorico = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rbnGrpNovo = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rbnGrpGravar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rbnGrpExcluir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rbnGrpDesabilitar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rbnGrpImprimirHistorico = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rbnGrpSair = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.winBtnPainelContato = New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel()
        Me.lblCargoOperadorCadastrado = New DevExpress.XtraEditors.LabelControl()
        Me.lblNomeOperadorCadastrado = New DevExpress.XtraEditors.LabelControl()
        Me.SeparatorControl1 = New DevExpress.XtraEditors.SeparatorControl()
        Me.pctFotoOperadorTelaInicial = New DevExpress.XtraEditors.PictureEdit()
        Me.tbContatos = New DevExpress.XtraBars.Navigation.TabPane()
        Me.tbInformacaoContato = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.grdcontrolOperadoresContato = New DevExpress.XtraGrid.GridControl()
        Me.tlGrdViewOperadoresContato = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.tbHistoricoExcluido = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.lcBaseHistorico = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlHistoricoExcluidos = New DevExpress.XtraGrid.GridControl()
        Me.tlGrdViewHistoricoExcluidos = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.tlColunatransacao = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lcGrpBaseTabHistorico = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciGrdHistoricoExcluido = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grdControlListaOperadores = New DevExpress.XtraGrid.GridControl()
        Me.grdViewListaOperdores = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lcGrpBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciGrdControlListaOperadores = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPctFotoOperador = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNomeOperador = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCargoOperador = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciContenarButton = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciSeparadorImagemHistorico = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGridHistoricoExcluido = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgOperadoresLive = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.btnOperadoresLive = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctFotoOperadorTelaInicial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbContatos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbContatos.SuspendLayout()
        Me.tbInformacaoContato.SuspendLayout()
        CType(Me.grdcontrolOperadoresContato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tlGrdViewOperadoresContato, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbHistoricoExcluido.SuspendLayout()
        CType(Me.lcBaseHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseHistorico.SuspendLayout()
        CType(Me.grdControlHistoricoExcluidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tlGrdViewHistoricoExcluidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBaseTabHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdHistoricoExcluido, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlListaOperadores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewListaOperdores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdControlListaOperadores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPctFotoOperador, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNomeOperador, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCargoOperador, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciContenarButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSeparadorImagemHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGridHistoricoExcluido, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cep
        '
        Me.cep.Caption = "Cep"
        Me.cep.FieldName = "cep"
        Me.cep.Name = "cep"
        Me.cep.OptionsColumn.ShowCaption = True
        Me.cep.Visible = True
        Me.cep.VisibleIndex = 0
        '
        'endereco
        '
        Me.endereco.Caption = "Endereço"
        Me.endereco.FieldName = "endereco"
        Me.endereco.Name = "endereco"
        Me.endereco.Visible = True
        Me.endereco.VisibleIndex = 1
        '
        'numero
        '
        Me.numero.Caption = "Número"
        Me.numero.FieldName = "numero"
        Me.numero.Name = "numero"
        Me.numero.OptionsColumn.ShowCaption = True
        Me.numero.Visible = True
        Me.numero.VisibleIndex = 2
        '
        'bairro
        '
        Me.bairro.Caption = "Bairro"
        Me.bairro.FieldName = "bairro"
        Me.bairro.Name = "bairro"
        Me.bairro.OptionsColumn.ShowCaption = True
        Me.bairro.Visible = True
        Me.bairro.VisibleIndex = 5
        '
        'complemento
        '
        Me.complemento.Caption = "Complemento"
        Me.complemento.FieldName = "complemento"
        Me.complemento.Name = "complemento"
        Me.complemento.Visible = True
        Me.complemento.VisibleIndex = 3
        '
        'cidade
        '
        Me.cidade.Caption = "Cidade"
        Me.cidade.FieldName = "cidade"
        Me.cidade.Name = "cidade"
        Me.cidade.OptionsColumn.ShowCaption = True
        Me.cidade.Visible = True
        Me.cidade.VisibleIndex = 7
        '
        'estado
        '
        Me.estado.Caption = "Estado"
        Me.estado.FieldName = "estado"
        Me.estado.Name = "estado"
        Me.estado.Visible = True
        Me.estado.VisibleIndex = 8
        '
        'tlColunaHistoricoOperador
        '
        Me.tlColunaHistoricoOperador.Caption = "Operador"
        Me.tlColunaHistoricoOperador.FieldName = "nome_operador"
        Me.tlColunaHistoricoOperador.Name = "tlColunaHistoricoOperador"
        Me.tlColunaHistoricoOperador.Visible = True
        Me.tlColunaHistoricoOperador.VisibleIndex = 0
        '
        'tlHistoricoOperadorLog
        '
        Me.tlHistoricoOperadorLog.Caption = "Operação"
        Me.tlHistoricoOperadorLog.FieldName = "log"
        Me.tlHistoricoOperadorLog.Name = "tlHistoricoOperadorLog"
        Me.tlHistoricoOperadorLog.Visible = True
        Me.tlHistoricoOperadorLog.VisibleIndex = 1
        '
        'municipio
        '
        Me.municipio.Caption = "Municipio"
        Me.municipio.FieldName = "municipio"
        Me.municipio.Name = "municipio"
        Me.municipio.Visible = True
        Me.municipio.VisibleIndex = 6
        '
        'telfixo
        '
        Me.telfixo.Caption = "Telefone Fixo"
        Me.telfixo.FieldName = "telfixo"
        Me.telfixo.Name = "telfixo"
        Me.telfixo.Visible = True
        Me.telfixo.VisibleIndex = 9
        '
        'email
        '
        Me.email.Caption = "Email"
        Me.email.FieldName = "email"
        Me.email.Name = "email"
        Me.email.Visible = True
        Me.email.VisibleIndex = 11
        '
        'celular
        '
        Me.celular.Caption = "Celular"
        Me.celular.FieldName = "celular"
        Me.celular.Name = "celular"
        Me.celular.Visible = True
        Me.celular.VisibleIndex = 10
        '
        'referencia
        '
        Me.referencia.Caption = "Referencia"
        Me.referencia.FieldName = "referencia"
        Me.referencia.Name = "referencia"
        Me.referencia.Visible = True
        Me.referencia.VisibleIndex = 4
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AllowMinimizeRibbon = False
        Me.RibbonControl1.DrawGroupCaptions = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarButtonItem1, Me.btnNovo, Me.btnGravar, Me.btnExcluir, Me.btnDesabilitar, Me.lblEmpresa, Me.btnSair, Me.btnImprimirHistorico, Me.btnOperadoresLive})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 10
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowDisplayOptionsMenuButton = DevExpress.Utils.DefaultBoolean.[True]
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
        'btnNovo
        '
        Me.btnNovo.Caption = "Novo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        Me.btnNovo.Id = 2
        Me.btnNovo.ImageOptions.LargeImage = My.Resources.Resources._new
        Me.btnNovo.LargeWidth = 60
        Me.btnNovo.Name = "btnNovo"
        '
        'btnGravar
        '
        Me.btnGravar.Caption = "Alterar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btnGravar.Id = 3
        Me.btnGravar.ImageOptions.LargeImage = My.Resources.Resources.edit
        Me.btnGravar.LargeWidth = 60
        Me.btnGravar.Name = "btnGravar"
        '
        'btnExcluir
        '
        Me.btnExcluir.Caption = "Excluir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F6)"
        Me.btnExcluir.Id = 4
        Me.btnExcluir.ImageOptions.LargeImage = My.Resources.Resources.excluir
        Me.btnExcluir.Name = "btnExcluir"
        '
        'btnDesabilitar
        '
        Me.btnDesabilitar.Caption = "Desabilitar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F8)"
        Me.btnDesabilitar.Id = 5
        Me.btnDesabilitar.ImageOptions.LargeImage = My.Resources.Resources.desabilitarUsuario
        Me.btnDesabilitar.LargeWidth = 70
        Me.btnDesabilitar.Name = "btnDesabilitar"
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Id = 6
        Me.lblEmpresa.ImageOptions.Image = CType(resources.GetObject("lblEmpresa.ImageOptions.Image"), System.Drawing.Image)
        Me.lblEmpresa.ImageOptions.LargeImage = CType(resources.GetObject("lblEmpresa.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        '
        'btnSair
        '
        Me.btnSair.Caption = "Sair" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnSair.Id = 7
        Me.btnSair.ImageOptions.LargeImage = My.Resources.Resources.voltar
        Me.btnSair.Name = "btnSair"
        '
        'btnImprimirHistorico
        '
        Me.btnImprimirHistorico.Caption = "Imprimir Historico" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F9)"
        Me.btnImprimirHistorico.Id = 8
        Me.btnImprimirHistorico.ImageOptions.LargeImage = My.Resources.Resources.print
        Me.btnImprimirHistorico.Name = "btnImprimirHistorico"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rbnGrpNovo, Me.rbnGrpGravar, Me.rbnGrpExcluir, Me.rbnGrpDesabilitar, Me.rbnGrpImprimirHistorico, Me.rpgOperadoresLive, Me.rbnGrpSair})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'rbnGrpNovo
        '
        Me.rbnGrpNovo.AllowTextClipping = False
        Me.rbnGrpNovo.ItemLinks.Add(Me.btnNovo)
        Me.rbnGrpNovo.Name = "rbnGrpNovo"
        Me.rbnGrpNovo.ShowCaptionButton = False
        '
        'rbnGrpGravar
        '
        Me.rbnGrpGravar.AllowTextClipping = False
        Me.rbnGrpGravar.ItemLinks.Add(Me.btnGravar)
        Me.rbnGrpGravar.Name = "rbnGrpGravar"
        Me.rbnGrpGravar.ShowCaptionButton = False
        '
        'rbnGrpExcluir
        '
        Me.rbnGrpExcluir.AllowTextClipping = False
        Me.rbnGrpExcluir.ItemLinks.Add(Me.btnExcluir)
        Me.rbnGrpExcluir.Name = "rbnGrpExcluir"
        Me.rbnGrpExcluir.ShowCaptionButton = False
        '
        'rbnGrpDesabilitar
        '
        Me.rbnGrpDesabilitar.AllowTextClipping = False
        Me.rbnGrpDesabilitar.ItemLinks.Add(Me.btnDesabilitar)
        Me.rbnGrpDesabilitar.Name = "rbnGrpDesabilitar"
        Me.rbnGrpDesabilitar.ShowCaptionButton = False
        '
        'rbnGrpImprimirHistorico
        '
        Me.rbnGrpImprimirHistorico.AllowTextClipping = False
        Me.rbnGrpImprimirHistorico.ItemLinks.Add(Me.btnImprimirHistorico)
        Me.rbnGrpImprimirHistorico.Name = "rbnGrpImprimirHistorico"
        Me.rbnGrpImprimirHistorico.ShowCaptionButton = False
        Me.rbnGrpImprimirHistorico.Visible = False
        '
        'rbnGrpSair
        '
        Me.rbnGrpSair.AllowTextClipping = False
        Me.rbnGrpSair.ItemLinks.Add(Me.btnSair)
        Me.rbnGrpSair.Name = "rbnGrpSair"
        Me.rbnGrpSair.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblEmpresa)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 646)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1016, 27)
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.winBtnPainelContato)
        Me.lcBase.Controls.Add(Me.lblCargoOperadorCadastrado)
        Me.lcBase.Controls.Add(Me.lblNomeOperadorCadastrado)
        Me.lcBase.Controls.Add(Me.SeparatorControl1)
        Me.lcBase.Controls.Add(Me.pctFotoOperadorTelaInicial)
        Me.lcBase.Controls.Add(Me.tbContatos)
        Me.lcBase.Controls.Add(Me.grdControlListaOperadores)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 77)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(0, 314, 669, 435))
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcGrpBase
        Me.lcBase.Size = New System.Drawing.Size(1016, 569)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'winBtnPainelContato
        '
        Me.winBtnPainelContato.BackColor = System.Drawing.Color.White
        WindowsUIButtonImageOptions1.Image = CType(resources.GetObject("WindowsUIButtonImageOptions1.Image"), System.Drawing.Image)
        WindowsUIButtonImageOptions2.Image = My.Resources.Resources.telefoneContato_16
        Me.winBtnPainelContato.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton("Email", False, WindowsUIButtonImageOptions1, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, Nothing, True, False, True, Nothing, -1, False), New DevExpress.XtraBars.Docking2010.WindowsUISeparator(), New DevExpress.XtraBars.Docking2010.WindowsUIButton("Telefone", False, WindowsUIButtonImageOptions2, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, Nothing, True, False, True, Nothing, -1, False)})
        Me.winBtnPainelContato.Location = New System.Drawing.Point(839, 67)
        Me.winBtnPainelContato.Name = "winBtnPainelContato"
        Me.winBtnPainelContato.Size = New System.Drawing.Size(153, 40)
        Me.winBtnPainelContato.TabIndex = 11
        Me.winBtnPainelContato.Text = "WindowsUIButtonPanel1"
        '
        'lblCargoOperadorCadastrado
        '
        Me.lblCargoOperadorCadastrado.Location = New System.Drawing.Point(840, 48)
        Me.lblCargoOperadorCadastrado.Name = "lblCargoOperadorCadastrado"
        Me.lblCargoOperadorCadastrado.Size = New System.Drawing.Size(152, 15)
        Me.lblCargoOperadorCadastrado.TabIndex = 10
        Me.lblCargoOperadorCadastrado.Text = "Cargo"
        '
        'lblNomeOperadorCadastrado
        '
        Me.lblNomeOperadorCadastrado.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeOperadorCadastrado.Appearance.Options.UseFont = True
        Me.lblNomeOperadorCadastrado.Location = New System.Drawing.Point(840, 24)
        Me.lblNomeOperadorCadastrado.Name = "lblNomeOperadorCadastrado"
        Me.lblNomeOperadorCadastrado.Size = New System.Drawing.Size(152, 20)
        Me.lblNomeOperadorCadastrado.TabIndex = 9
        Me.lblNomeOperadorCadastrado.Text = "Nome"
        '
        'SeparatorControl1
        '
        Me.SeparatorControl1.BackColor = System.Drawing.Color.White
        Me.SeparatorControl1.LineStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.SeparatorControl1.Location = New System.Drawing.Point(749, 111)
        Me.SeparatorControl1.Name = "SeparatorControl1"
        Me.SeparatorControl1.Size = New System.Drawing.Size(243, 22)
        Me.SeparatorControl1.TabIndex = 8
        '
        'pctFotoOperadorTelaInicial
        '
        Me.pctFotoOperadorTelaInicial.EditValue = My.Resources.Resources.usuarioPadrao_48
        Me.pctFotoOperadorTelaInicial.Location = New System.Drawing.Point(749, 24)
        Me.pctFotoOperadorTelaInicial.MenuManager = Me.RibbonControl1
        Me.pctFotoOperadorTelaInicial.Name = "pctFotoOperadorTelaInicial"
        Me.pctFotoOperadorTelaInicial.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.pctFotoOperadorTelaInicial.Size = New System.Drawing.Size(86, 83)
        Me.pctFotoOperadorTelaInicial.TabIndex = 7
        '
        'tbContatos
        '
        Me.tbContatos.AllowCollapse = DevExpress.Utils.DefaultBoolean.[Default]
        Me.tbContatos.Controls.Add(Me.tbInformacaoContato)
        Me.tbContatos.Controls.Add(Me.tbHistoricoExcluido)
        Me.tbContatos.Location = New System.Drawing.Point(749, 137)
        Me.tbContatos.Name = "tbContatos"
        Me.tbContatos.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.tbInformacaoContato, Me.tbHistoricoExcluido})
        Me.tbContatos.RegularSize = New System.Drawing.Size(243, 408)
        Me.tbContatos.SelectedPage = Me.tbInformacaoContato
        Me.tbContatos.Size = New System.Drawing.Size(243, 408)
        Me.tbContatos.TabAlignment = DevExpress.XtraEditors.Alignment.Far
        Me.tbContatos.TabIndex = 6
        Me.tbContatos.Text = "TabPane1"
        '
        'tbInformacaoContato
        '
        Me.tbInformacaoContato.Caption = "Informações de Contato"
        Me.tbInformacaoContato.Controls.Add(Me.grdcontrolOperadoresContato)
        Me.tbInformacaoContato.Name = "tbInformacaoContato"
        Me.tbInformacaoContato.Size = New System.Drawing.Size(243, 381)
        '
        'grdcontrolOperadoresContato
        '
        Me.grdcontrolOperadoresContato.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdcontrolOperadoresContato.Location = New System.Drawing.Point(0, 0)
        Me.grdcontrolOperadoresContato.MainView = Me.tlGrdViewOperadoresContato
        Me.grdcontrolOperadoresContato.MenuManager = Me.RibbonControl1
        Me.grdcontrolOperadoresContato.Name = "grdcontrolOperadoresContato"
        Me.grdcontrolOperadoresContato.Size = New System.Drawing.Size(243, 381)
        Me.grdcontrolOperadoresContato.TabIndex = 5
        Me.grdcontrolOperadoresContato.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tlGrdViewOperadoresContato})
        '
        'tlGrdViewOperadoresContato
        '
        Me.tlGrdViewOperadoresContato.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.cep, Me.endereco, Me.numero, Me.complemento, Me.referencia, Me.bairro, Me.municipio, Me.cidade, Me.estado, Me.telfixo, Me.celular, Me.email})
        Me.tlGrdViewOperadoresContato.GridControl = Me.grdcontrolOperadoresContato
        Me.tlGrdViewOperadoresContato.Name = "tlGrdViewOperadoresContato"
        Me.tlGrdViewOperadoresContato.OptionsTiles.GroupTextPadding = New System.Windows.Forms.Padding(12, 8, 12, 8)
        Me.tlGrdViewOperadoresContato.OptionsTiles.IndentBetweenGroups = 0
        Me.tlGrdViewOperadoresContato.OptionsTiles.IndentBetweenItems = 0
        Me.tlGrdViewOperadoresContato.OptionsTiles.ItemSize = New System.Drawing.Size(410, 160)
        Me.tlGrdViewOperadoresContato.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.List
        Me.tlGrdViewOperadoresContato.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tlGrdViewOperadoresContato.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        Me.tlGrdViewOperadoresContato.OptionsTiles.RowCount = 0
        TableColumnDefinition1.Length.Value = 217.0R
        TableColumnDefinition2.Length.Value = 47.0R
        TableColumnDefinition3.Length.Value = 122.0R
        Me.tlGrdViewOperadoresContato.TileColumns.Add(TableColumnDefinition1)
        Me.tlGrdViewOperadoresContato.TileColumns.Add(TableColumnDefinition2)
        Me.tlGrdViewOperadoresContato.TileColumns.Add(TableColumnDefinition3)
        TableRowDefinition1.Length.Value = 33.0R
        TableRowDefinition2.Length.Value = 24.0R
        TableRowDefinition3.Length.Value = 23.0R
        TableRowDefinition4.Length.Value = 24.0R
        TableRowDefinition5.Length.Value = 40.0R
        Me.tlGrdViewOperadoresContato.TileRows.Add(TableRowDefinition1)
        Me.tlGrdViewOperadoresContato.TileRows.Add(TableRowDefinition2)
        Me.tlGrdViewOperadoresContato.TileRows.Add(TableRowDefinition3)
        Me.tlGrdViewOperadoresContato.TileRows.Add(TableRowDefinition4)
        Me.tlGrdViewOperadoresContato.TileRows.Add(TableRowDefinition5)
        TableSpan1.ColumnSpan = 2
        TableSpan1.RowIndex = 1
        TableSpan2.ColumnIndex = 1
        TableSpan2.ColumnSpan = 2
        TableSpan2.RowIndex = 3
        Me.tlGrdViewOperadoresContato.TileSpans.Add(TableSpan1)
        Me.tlGrdViewOperadoresContato.TileSpans.Add(TableSpan2)
        TileViewItemElement14.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement14.Appearance.Normal.ForeColor = System.Drawing.SystemColors.Desktop
        TileViewItemElement14.Appearance.Normal.Options.UseFont = True
        TileViewItemElement14.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement14.Column = Me.cep
        TileViewItemElement14.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement14.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement14.Text = "cep"
        TileViewItemElement14.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft
        TileViewItemElement15.Column = Me.endereco
        TileViewItemElement15.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement15.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement15.RowIndex = 1
        TileViewItemElement15.Text = "endereco"
        TileViewItemElement15.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement16.Column = Me.numero
        TileViewItemElement16.ColumnIndex = 2
        TileViewItemElement16.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement16.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement16.RowIndex = 1
        TileViewItemElement16.Text = "numero"
        TileViewItemElement16.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement17.Column = Me.bairro
        TileViewItemElement17.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement17.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement17.RowIndex = 2
        TileViewItemElement17.Text = "bairro"
        TileViewItemElement17.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement18.Column = Me.complemento
        TileViewItemElement18.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement18.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement18.RowIndex = 4
        TileViewItemElement18.Text = "complemento"
        TileViewItemElement18.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement19.Column = Me.cidade
        TileViewItemElement19.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement19.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement19.RowIndex = 3
        TileViewItemElement19.Text = "cidade"
        TileViewItemElement19.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement20.Column = Me.estado
        TileViewItemElement20.ColumnIndex = 1
        TileViewItemElement20.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement20.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement20.RowIndex = 3
        TileViewItemElement20.Text = "estado"
        TileViewItemElement20.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement21.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement21.Appearance.Normal.Options.UseFont = True
        TileViewItemElement21.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement21.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement21.Text = "Dados do Endereço"
        TileViewItemElement21.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        Me.tlGrdViewOperadoresContato.TileTemplate.Add(TileViewItemElement14)
        Me.tlGrdViewOperadoresContato.TileTemplate.Add(TileViewItemElement15)
        Me.tlGrdViewOperadoresContato.TileTemplate.Add(TileViewItemElement16)
        Me.tlGrdViewOperadoresContato.TileTemplate.Add(TileViewItemElement17)
        Me.tlGrdViewOperadoresContato.TileTemplate.Add(TileViewItemElement18)
        Me.tlGrdViewOperadoresContato.TileTemplate.Add(TileViewItemElement19)
        Me.tlGrdViewOperadoresContato.TileTemplate.Add(TileViewItemElement20)
        Me.tlGrdViewOperadoresContato.TileTemplate.Add(TileViewItemElement21)
        '
        'tbHistoricoExcluido
        '
        Me.tbHistoricoExcluido.Caption = "Histórico"
        Me.tbHistoricoExcluido.Controls.Add(Me.lcBaseHistorico)
        Me.tbHistoricoExcluido.Name = "tbHistoricoExcluido"
        Me.tbHistoricoExcluido.Size = New System.Drawing.Size(249, 390)
        '
        'lcBaseHistorico
        '
        Me.lcBaseHistorico.AllowCustomization = False
        Me.lcBaseHistorico.Controls.Add(Me.grdControlHistoricoExcluidos)
        Me.lcBaseHistorico.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBaseHistorico.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseHistorico.Name = "lcBaseHistorico"
        Me.lcBaseHistorico.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseHistorico.OptionsView.RightToLeftMirroringApplied = True
        Me.lcBaseHistorico.Root = Me.lcGrpBaseTabHistorico
        Me.lcBaseHistorico.Size = New System.Drawing.Size(249, 390)
        Me.lcBaseHistorico.TabIndex = 1
        Me.lcBaseHistorico.Text = "LayoutControl1"
        '
        'grdControlHistoricoExcluidos
        '
        Me.grdControlHistoricoExcluidos.Location = New System.Drawing.Point(12, 12)
        Me.grdControlHistoricoExcluidos.MainView = Me.tlGrdViewHistoricoExcluidos
        Me.grdControlHistoricoExcluidos.MenuManager = Me.RibbonControl1
        Me.grdControlHistoricoExcluidos.Name = "grdControlHistoricoExcluidos"
        Me.grdControlHistoricoExcluidos.Size = New System.Drawing.Size(225, 366)
        Me.grdControlHistoricoExcluidos.TabIndex = 0
        Me.grdControlHistoricoExcluidos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tlGrdViewHistoricoExcluidos, Me.GridView1})
        '
        'tlGrdViewHistoricoExcluidos
        '
        Me.tlGrdViewHistoricoExcluidos.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.tlColunaHistoricoOperador, Me.tlHistoricoOperadorLog, Me.tlColunatransacao})
        Me.tlGrdViewHistoricoExcluidos.ColumnSet.GroupColumn = Me.tlColunatransacao
        Me.tlGrdViewHistoricoExcluidos.GridControl = Me.grdControlHistoricoExcluidos
        Me.tlGrdViewHistoricoExcluidos.Name = "tlGrdViewHistoricoExcluidos"
        Me.tlGrdViewHistoricoExcluidos.OptionsTiles.GroupTextPadding = New System.Windows.Forms.Padding(12, 8, 12, 8)
        Me.tlGrdViewHistoricoExcluidos.OptionsTiles.IndentBetweenGroups = 0
        Me.tlGrdViewHistoricoExcluidos.OptionsTiles.IndentBetweenItems = 0
        Me.tlGrdViewHistoricoExcluidos.OptionsTiles.ItemSize = New System.Drawing.Size(300, 78)
        Me.tlGrdViewHistoricoExcluidos.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.List
        Me.tlGrdViewHistoricoExcluidos.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tlGrdViewHistoricoExcluidos.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        Me.tlGrdViewHistoricoExcluidos.OptionsTiles.RowCount = 0
        Me.tlGrdViewHistoricoExcluidos.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.tlColunatransacao, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.tlGrdViewHistoricoExcluidos.TileColumns.Add(TableColumnDefinition4)
        TableRowDefinition6.Length.Value = 24.0R
        TableRowDefinition7.Length.Value = 38.0R
        Me.tlGrdViewHistoricoExcluidos.TileRows.Add(TableRowDefinition6)
        Me.tlGrdViewHistoricoExcluidos.TileRows.Add(TableRowDefinition7)
        TileViewItemElement22.Column = Me.tlColunaHistoricoOperador
        TileViewItemElement22.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement22.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement22.Text = "tlColunaHistoricoOperador"
        TileViewItemElement22.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement23.Column = Me.tlHistoricoOperadorLog
        TileViewItemElement23.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement23.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement23.RowIndex = 1
        TileViewItemElement23.Text = "tlHistoricoOperadorLog"
        TileViewItemElement23.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        Me.tlGrdViewHistoricoExcluidos.TileTemplate.Add(TileViewItemElement22)
        Me.tlGrdViewHistoricoExcluidos.TileTemplate.Add(TileViewItemElement23)
        '
        'tlColunatransacao
        '
        Me.tlColunatransacao.Caption = "Transação"
        Me.tlColunatransacao.FieldName = "transacao"
        Me.tlColunatransacao.Name = "tlColunatransacao"
        Me.tlColunatransacao.Visible = True
        Me.tlColunatransacao.VisibleIndex = 2
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.grdControlHistoricoExcluidos
        Me.GridView1.Name = "GridView1"
        '
        'lcGrpBaseTabHistorico
        '
        Me.lcGrpBaseTabHistorico.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBaseTabHistorico.GroupBordersVisible = False
        Me.lcGrpBaseTabHistorico.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciGrdHistoricoExcluido})
        Me.lcGrpBaseTabHistorico.Name = "lcGrpBaseTabHistorico"
        Me.lcGrpBaseTabHistorico.Size = New System.Drawing.Size(249, 390)
        Me.lcGrpBaseTabHistorico.TextVisible = False
        '
        'lciGrdHistoricoExcluido
        '
        Me.lciGrdHistoricoExcluido.Control = Me.grdControlHistoricoExcluidos
        Me.lciGrdHistoricoExcluido.Location = New System.Drawing.Point(0, 0)
        Me.lciGrdHistoricoExcluido.Name = "lciGrdHistoricoExcluido"
        Me.lciGrdHistoricoExcluido.Size = New System.Drawing.Size(229, 370)
        Me.lciGrdHistoricoExcluido.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrdHistoricoExcluido.TextVisible = False
        '
        'grdControlListaOperadores
        '
        Me.grdControlListaOperadores.Location = New System.Drawing.Point(24, 24)
        Me.grdControlListaOperadores.MainView = Me.grdViewListaOperdores
        Me.grdControlListaOperadores.MenuManager = Me.RibbonControl1
        Me.grdControlListaOperadores.Name = "grdControlListaOperadores"
        Me.grdControlListaOperadores.Size = New System.Drawing.Size(711, 521)
        Me.grdControlListaOperadores.TabIndex = 4
        Me.grdControlListaOperadores.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewListaOperdores})
        '
        'grdViewListaOperdores
        '
        Me.grdViewListaOperdores.GridControl = Me.grdControlListaOperadores
        Me.grdViewListaOperdores.Name = "grdViewListaOperdores"
        '
        'lcGrpBase
        '
        Me.lcGrpBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBase.GroupBordersVisible = False
        Me.lcGrpBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.lcGrpBase.Name = "Root"
        Me.lcGrpBase.Size = New System.Drawing.Size(1016, 569)
        Me.lcGrpBase.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup1
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(996, 549)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1})
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciGrdControlListaOperadores, Me.lciPctFotoOperador, Me.lciNomeOperador, Me.lciCargoOperador, Me.lciContenarButton, Me.lciSeparadorImagemHistorico, Me.lciGridHistoricoExcluido, Me.EmptySpaceItem1, Me.EmptySpaceItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(972, 525)
        '
        'lciGrdControlListaOperadores
        '
        Me.lciGrdControlListaOperadores.Control = Me.grdControlListaOperadores
        Me.lciGrdControlListaOperadores.Location = New System.Drawing.Point(0, 0)
        Me.lciGrdControlListaOperadores.Name = "lciGrdControlListaOperadores"
        Me.lciGrdControlListaOperadores.Size = New System.Drawing.Size(715, 525)
        Me.lciGrdControlListaOperadores.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrdControlListaOperadores.TextVisible = False
        '
        'lciPctFotoOperador
        '
        Me.lciPctFotoOperador.Control = Me.pctFotoOperadorTelaInicial
        Me.lciPctFotoOperador.Location = New System.Drawing.Point(725, 0)
        Me.lciPctFotoOperador.MinSize = New System.Drawing.Size(24, 24)
        Me.lciPctFotoOperador.Name = "lciPctFotoOperador"
        Me.lciPctFotoOperador.Size = New System.Drawing.Size(90, 87)
        Me.lciPctFotoOperador.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPctFotoOperador.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciPctFotoOperador.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPctFotoOperador.TextVisible = False
        '
        'lciNomeOperador
        '
        Me.lciNomeOperador.Control = Me.lblNomeOperadorCadastrado
        Me.lciNomeOperador.CustomizationFormText = "lciNomeOperador"
        Me.lciNomeOperador.Location = New System.Drawing.Point(816, 0)
        Me.lciNomeOperador.MinSize = New System.Drawing.Size(39, 20)
        Me.lciNomeOperador.Name = "lciNomeOperador"
        Me.lciNomeOperador.Size = New System.Drawing.Size(156, 24)
        Me.lciNomeOperador.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciNomeOperador.TextSize = New System.Drawing.Size(0, 0)
        Me.lciNomeOperador.TextVisible = False
        '
        'lciCargoOperador
        '
        Me.lciCargoOperador.Control = Me.lblCargoOperadorCadastrado
        Me.lciCargoOperador.Location = New System.Drawing.Point(816, 24)
        Me.lciCargoOperador.MinSize = New System.Drawing.Size(33, 17)
        Me.lciCargoOperador.Name = "lciCargoOperador"
        Me.lciCargoOperador.Size = New System.Drawing.Size(156, 19)
        Me.lciCargoOperador.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCargoOperador.TextSize = New System.Drawing.Size(0, 0)
        Me.lciCargoOperador.TextVisible = False
        '
        'lciContenarButton
        '
        Me.lciContenarButton.Control = Me.winBtnPainelContato
        Me.lciContenarButton.Location = New System.Drawing.Point(815, 43)
        Me.lciContenarButton.MaxSize = New System.Drawing.Size(0, 44)
        Me.lciContenarButton.MinSize = New System.Drawing.Size(1, 44)
        Me.lciContenarButton.Name = "lciContenarButton"
        Me.lciContenarButton.Size = New System.Drawing.Size(157, 44)
        Me.lciContenarButton.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciContenarButton.TextSize = New System.Drawing.Size(0, 0)
        Me.lciContenarButton.TextVisible = False
        '
        'lciSeparadorImagemHistorico
        '
        Me.lciSeparadorImagemHistorico.Control = Me.SeparatorControl1
        Me.lciSeparadorImagemHistorico.Location = New System.Drawing.Point(725, 87)
        Me.lciSeparadorImagemHistorico.MinSize = New System.Drawing.Size(104, 24)
        Me.lciSeparadorImagemHistorico.Name = "lciSeparadorImagemHistorico"
        Me.lciSeparadorImagemHistorico.Size = New System.Drawing.Size(247, 26)
        Me.lciSeparadorImagemHistorico.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciSeparadorImagemHistorico.TextSize = New System.Drawing.Size(0, 0)
        Me.lciSeparadorImagemHistorico.TextVisible = False
        '
        'lciGridHistoricoExcluido
        '
        Me.lciGridHistoricoExcluido.Control = Me.tbContatos
        Me.lciGridHistoricoExcluido.Location = New System.Drawing.Point(725, 113)
        Me.lciGridHistoricoExcluido.Name = "lciGridHistoricoExcluido"
        Me.lciGridHistoricoExcluido.Size = New System.Drawing.Size(247, 412)
        Me.lciGridHistoricoExcluido.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciGridHistoricoExcluido.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGridHistoricoExcluido.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(815, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(1, 1)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(1, 43)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(715, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 525)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem1)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        Me.RibbonPageGroup1.Text = "RibbonPageGroup1"
        '
        'rpgOperadoresLive
        '
        Me.rpgOperadoresLive.ItemLinks.Add(Me.btnOperadoresLive)
        Me.rpgOperadoresLive.Name = "rpgOperadoresLive"
        Me.rpgOperadoresLive.Text = "RibbonPageGroup2"
        '
        'btnOperadoresLive
        '
        Me.btnOperadoresLive.Caption = "Gravar Operadores" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "App Live"
        Me.btnOperadoresLive.Id = 9
        Me.btnOperadoresLive.ImageOptions.Image = CType(resources.GetObject("BarButtonItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOperadoresLive.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem2.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnOperadoresLive.Name = "btnOperadoresLive"
        '
        'frm_operadores_cadastro
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 673)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_operadores_cadastro"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Operadores Listagem"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctFotoOperadorTelaInicial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbContatos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbContatos.ResumeLayout(False)
        Me.tbInformacaoContato.ResumeLayout(False)
        CType(Me.grdcontrolOperadoresContato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tlGrdViewOperadoresContato, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbHistoricoExcluido.ResumeLayout(False)
        CType(Me.lcBaseHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseHistorico.ResumeLayout(False)
        CType(Me.grdControlHistoricoExcluidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tlGrdViewHistoricoExcluidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBaseTabHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdHistoricoExcluido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlListaOperadores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewListaOperdores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdControlListaOperadores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPctFotoOperador, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNomeOperador, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCargoOperador, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciContenarButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSeparadorImagemHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGridHistoricoExcluido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcGrpBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbnGrpNovo As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rbnGrpGravar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rbnGrpExcluir As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents grdcontrolOperadoresContato As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdControlListaOperadores As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewListaOperdores As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnExcluir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDesabilitar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbnGrpDesabilitar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnSair As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbnGrpSair As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents tlGrdViewOperadoresContato As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents cep As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents endereco As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents numero As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents complemento As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents referencia As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents bairro As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents municipio As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents cidade As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents estado As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents telfixo As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents celular As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents email As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tbContatos As DevExpress.XtraBars.Navigation.TabPane
    Friend WithEvents tbInformacaoContato As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents tbHistoricoExcluido As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents SeparatorControl1 As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents pctFotoOperadorTelaInicial As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents winBtnPainelContato As DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
    Friend WithEvents lblCargoOperadorCadastrado As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNomeOperadorCadastrado As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcBaseHistorico As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents grdControlHistoricoExcluidos As DevExpress.XtraGrid.GridControl
    Friend WithEvents tlGrdViewHistoricoExcluidos As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents lcGrpBaseTabHistorico As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciGrdHistoricoExcluido As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnImprimirHistorico As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbnGrpImprimirHistorico As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents tlColunaHistoricoOperador As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tlHistoricoOperadorLog As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tlColunatransacao As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciGrdControlListaOperadores As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciPctFotoOperador As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciNomeOperador As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCargoOperador As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciContenarButton As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciSeparadorImagemHistorico As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciGridHistoricoExcluido As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnOperadoresLive As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpgOperadoresLive As DevExpress.XtraBars.Ribbon.RibbonPageGroup
End Class
