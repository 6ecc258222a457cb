Partial Class frm_cadastro_produto
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim TableColumnDefinition85 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition121 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition122 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition123 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition124 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileViewItemElement25 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement26 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement27 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement28 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.lciTxtGrupoProduto.Control = Me.txtGrupoProduto
        Me.lciTxtGrupoProduto.Location = New System.Drawing.Point(0, 88)
        Me.lciTxtGrupoProduto.MinSize = New System.Drawing.Size(3, 40)
        Me.lciTxtGrupoProduto.Name = "lciTxtGrupoProduto"
        Me.lciTxtGrupoProduto.Size = New System.Drawing.Size(79, 40)
        Me.lciTxtGrupoProduto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtGrupoProduto.Text = "Grupo (F2 - Pesquisar)*"
        Me.lciTxtGrupoProduto.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtGrupoProduto.TextSize = New System.Drawing.Size(195, 13)
        '
        'lciBtnGrupoSubgrupo
        '
        Me.lciBtnGrupoSubgrupo.Control = Me.btnGrupoSubgrupo
        Me.lciBtnGrupoSubgrupo.Location = New System.Drawing.Point(79, 88)
        Me.lciBtnGrupoSubgrupo.MaxSize = New System.Drawing.Size(40, 40)
        Me.lciBtnGrupoSubgrupo.MinSize = New System.Drawing.Size(40, 40)
        Me.lciBtnGrupoSubgrupo.Name = "lciBtnGrupoSubgrupo"
        Me.lciBtnGrupoSubgrupo.Size = New System.Drawing.Size(40, 40)
        Me.lciBtnGrupoSubgrupo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnGrupoSubgrupo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnGrupoSubgrupo.TextVisible = False
        '
        'lciTxtSubgrupoProduto
        '
        Me.lciTxtSubgrupoProduto.Control = Me.txtSubgrupoProduto
        Me.lciTxtSubgrupoProduto.Location = New System.Drawing.Point(119, 88)
        Me.lciTxtSubgrupoProduto.MinSize = New System.Drawing.Size(1, 40)
        Me.lciTxtSubgrupoProduto.Name = "lciTxtSubgrupoProduto"
        Me.lciTxtSubgrupoProduto.Size = New System.Drawing.Size(163, 40)
        Me.lciTxtSubgrupoProduto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtSubgrupoProduto.Text = "SubGrupo"
        Me.lciTxtSubgrupoProduto.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtSubgrupoProduto.TextSize = New System.Drawing.Size(195, 13)
        '
        'lciCmbSetorImpressao
        '
        Me.lciCmbSetorImpressao.Control = Me.cmbSetorImpressao
        Me.lciCmbSetorImpressao.Location = New System.Drawing.Point(282, 88)
        Me.lciCmbSetorImpressao.MaxSize = New System.Drawing.Size(104, 0)
        Me.lciCmbSetorImpressao.MinSize = New System.Drawing.Size(104, 40)
        Me.lciCmbSetorImpressao.Name = "lciCmbSetorImpressao"
        Me.lciCmbSetorImpressao.Size = New System.Drawing.Size(104, 40)
        Me.lciCmbSetorImpressao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCmbSetorImpressao.Text = "Serto de Impressão*"
        Me.lciCmbSetorImpressao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCmbSetorImpressao.TextSize = New System.Drawing.Size(195, 13)
        '
        'lciBtnAdicionarSetorImpressao
        '
        Me.lciBtnAdicionarSetorImpressao.Control = Me.btnAdicionarSetorImpressao
        Me.lciBtnAdicionarSetorImpressao.Location = New System.Drawing.Point(386, 88)
        Me.lciBtnAdicionarSetorImpressao.MaxSize = New System.Drawing.Size(34, 0)
        Me.lciBtnAdicionarSetorImpressao.MinSize = New System.Drawing.Size(34, 40)
        Me.lciBtnAdicionarSetorImpressao.Name = "lciBtnAdicionarSetorImpressao"
        Me.lciBtnAdicionarSetorImpressao.Size = New System.Drawing.Size(34, 40)
        Me.lciBtnAdicionarSetorImpressao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnAdicionarSetorImpressao.Text = " "
        Me.lciBtnAdicionarSetorImpressao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciBtnAdicionarSetorImpressao.TextSize = New System.Drawing.Size(195, 13)
        '
        'lciCmbUnidadeVenda
        '
        Me.lciCmbUnidadeVenda.Control = Me.cmbUnidadeDeVenda
        Me.lciCmbUnidadeVenda.Location = New System.Drawing.Point(212, 128)
        Me.lciCmbUnidadeVenda.MaxSize = New System.Drawing.Size(70, 48)
        Me.lciCmbUnidadeVenda.MinSize = New System.Drawing.Size(70, 48)
        Me.lciCmbUnidadeVenda.Name = "lciCmbUnidadeVenda"
        Me.lciCmbUnidadeVenda.Size = New System.Drawing.Size(70, 48)
        Me.lciCmbUnidadeVenda.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCmbUnidadeVenda.Text = "Und. Venda*"
        Me.lciCmbUnidadeVenda.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCmbUnidadeVenda.TextSize = New System.Drawing.Size(195, 13)
        '
        'lciBtnAdicionarUnidadeVenda
        '
        Me.lciBtnAdicionarUnidadeVenda.Control = Me.btnAdicionarUnidadeVenda
        Me.lciBtnAdicionarUnidadeVenda.Location = New System.Drawing.Point(282, 128)
        Me.lciBtnAdicionarUnidadeVenda.MaxSize = New System.Drawing.Size(34, 0)
        Me.lciBtnAdicionarUnidadeVenda.MinSize = New System.Drawing.Size(34, 40)
        Me.lciBtnAdicionarUnidadeVenda.Name = "lciBtnAdicionarUnidadeVenda"
        Me.lciBtnAdicionarUnidadeVenda.Size = New System.Drawing.Size(34, 48)
        Me.lciBtnAdicionarUnidadeVenda.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnAdicionarUnidadeVenda.Text = " "
        Me.lciBtnAdicionarUnidadeVenda.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciBtnAdicionarUnidadeVenda.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciBtnAdicionarUnidadeVenda.TextSize = New System.Drawing.Size(195, 11)
        Me.lciBtnAdicionarUnidadeVenda.TextToControlDistance = 5
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.chkEstoque
        Me.LayoutControlItem12.Location = New System.Drawing.Point(326, 176)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(65, 0)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(65, 23)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(65, 23)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'lciBtnAdicionarGrupoObservacao
        '
        Me.lciBtnAdicionarGrupoObservacao.Control = Me.btnAdicionaObservacao
        Me.lciBtnAdicionarGrupoObservacao.Location = New System.Drawing.Point(178, 128)
        Me.lciBtnAdicionarGrupoObservacao.MaxSize = New System.Drawing.Size(34, 0)
        Me.lciBtnAdicionarGrupoObservacao.MinSize = New System.Drawing.Size(34, 40)
        Me.lciBtnAdicionarGrupoObservacao.Name = "lciBtnAdicionarGrupoObservacao"
        Me.lciBtnAdicionarGrupoObservacao.Size = New System.Drawing.Size(34, 48)
        Me.lciBtnAdicionarGrupoObservacao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnAdicionarGrupoObservacao.Text = " "
        Me.lciBtnAdicionarGrupoObservacao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciBtnAdicionarGrupoObservacao.TextSize = New System.Drawing.Size(195, 13)
        '
        'lciComboGrupoDeObservacao
        '
        Me.lciComboGrupoDeObservacao.Control = Me.cmbGrupoObservacao
        Me.lciComboGrupoDeObservacao.Location = New System.Drawing.Point(0, 128)
        Me.lciComboGrupoDeObservacao.MinSize = New System.Drawing.Size(3, 40)
        Me.lciComboGrupoDeObservacao.Name = "lciComboGrupoDeObservacao"
        Me.lciComboGrupoDeObservacao.Size = New System.Drawing.Size(178, 48)
        Me.lciComboGrupoDeObservacao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciComboGrupoDeObservacao.Text = "Grupo de observação"
        Me.lciComboGrupoDeObservacao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciComboGrupoDeObservacao.TextSize = New System.Drawing.Size(195, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(420, 0)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(10, 176)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciChkProdutoBalanca
        '
        Me.lciChkProdutoBalanca.Control = Me.chkProdutoBalanca
        Me.lciChkProdutoBalanca.Location = New System.Drawing.Point(316, 128)
        Me.lciChkProdutoBalanca.MaxSize = New System.Drawing.Size(104, 48)
        Me.lciChkProdutoBalanca.MinSize = New System.Drawing.Size(104, 48)
        Me.lciChkProdutoBalanca.Name = "lciChkProdutoBalanca"
        Me.lciChkProdutoBalanca.Size = New System.Drawing.Size(104, 48)
        Me.lciChkProdutoBalanca.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciChkProdutoBalanca.Text = " "
        Me.lciChkProdutoBalanca.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciChkProdutoBalanca.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciChkProdutoBalanca.TextSize = New System.Drawing.Size(195, 10)
        Me.lciChkProdutoBalanca.TextToControlDistance = 5
        '
        'lciChkObservacao
        '
        Me.lciChkObservacao.Control = Me.chkObservacao
        Me.lciChkObservacao.Location = New System.Drawing.Point(391, 176)
        Me.lciChkObservacao.MaxSize = New System.Drawing.Size(84, 0)
        Me.lciChkObservacao.MinSize = New System.Drawing.Size(84, 23)
        Me.lciChkObservacao.Name = "lciChkObservacao"
        Me.lciChkObservacao.Size = New System.Drawing.Size(84, 23)
        Me.lciChkObservacao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciChkObservacao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkObservacao.TextVisible = False
        '
        'lciDesativado
        '
        Me.lciDesativado.Control = Me.chkDesativado
        Me.lciDesativado.Location = New System.Drawing.Point(475, 176)
        Me.lciDesativado.MaxSize = New System.Drawing.Size(0, 23)
        Me.lciDesativado.MinSize = New System.Drawing.Size(1, 23)
        Me.lciDesativado.Name = "lciDesativado"
        Me.lciDesativado.Size = New System.Drawing.Size(53, 23)
        Me.lciDesativado.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDesativado.TextSize = New System.Drawing.Size(0, 0)
        Me.lciDesativado.TextVisible = False
        '
        'tabCadastroProdutos
        '
        Me.tabCadastroProdutos.AllowCollapse = DevExpress.Utils.DefaultBoolean.[Default]
        Me.tabCadastroProdutos.Appearance.BackColor = System.Drawing.Color.White
        Me.tabCadastroProdutos.Appearance.Options.UseBackColor = True
        Me.tabCadastroProdutos.Controls.Add(Me.tabHistorico)
        Me.tabCadastroProdutos.Controls.Add(Me.tabEspeciais)
        Me.tabCadastroProdutos.Controls.Add(Me.tabIpi)
        Me.tabCadastroProdutos.Controls.Add(Me.tabEcf)
        Me.tabCadastroProdutos.Controls.Add(Me.tabNfceSat)
        Me.tabCadastroProdutos.Controls.Add(Me.tabBalanca)
        Me.tabCadastroProdutos.Controls.Add(Me.tabNfe)
        Me.tabCadastroProdutos.Controls.Add(Me.tabEcommerce)
        Me.tabCadastroProdutos.Controls.Add(Me.tabHappyHour)
        Me.tabCadastroProdutos.Location = New System.Drawing.Point(12, 242)
        Me.tabCadastroProdutos.Name = "tabCadastroProdutos"
        Me.tabCadastroProdutos.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.tabNfceSat, Me.tabEcf, Me.tabIpi, Me.tabNfe, Me.tabEspeciais, Me.tabBalanca, Me.tabEcommerce, Me.tabHappyHour, Me.tabHistorico})
        Me.tabCadastroProdutos.RegularSize = New System.Drawing.Size(536, 320)
        Me.tabCadastroProdutos.SelectedPage = Me.tabNfceSat
        Me.tabCadastroProdutos.Size = New System.Drawing.Size(536, 320)
        Me.tabCadastroProdutos.TabIndex = 58
        Me.tabCadastroProdutos.Text = "tabProdutos"
        '
        'tabHistorico
        '
        Me.tabHistorico.Appearance.BackColor = System.Drawing.Color.White
        Me.tabHistorico.Appearance.Options.UseBackColor = True
        Me.tabHistorico.Caption = "Histórico"
        Me.tabHistorico.Controls.Add(Me.lcBaseHistorico)
        Me.tabHistorico.ImageOptions.Image = My.Resources.Resources.historico_16
        Me.tabHistorico.ItemShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.tabHistorico.Name = "tabHistorico"
        Me.tabHistorico.Properties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.tabHistorico.Size = New System.Drawing.Size(536, 292)
        '
        'lcBaseHistorico
        '
        Me.lcBaseHistorico.AllowCustomization = False
        Me.lcBaseHistorico.Controls.Add(Me.grdControlHistorico)
        Me.lcBaseHistorico.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBaseHistorico.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseHistorico.Name = "lcBaseHistorico"
        Me.lcBaseHistorico.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(619, 419, 650, 400))
        Me.lcBaseHistorico.Root = Me.lcBaseGrpHistorico
        Me.lcBaseHistorico.Size = New System.Drawing.Size(536, 292)
        Me.lcBaseHistorico.TabIndex = 0
        Me.lcBaseHistorico.Text = "LayoutControl2"
        '
        'grdControlHistorico
        '
        Me.grdControlHistorico.Location = New System.Drawing.Point(12, 12)
        Me.grdControlHistorico.MainView = Me.tlViewHistorico
        Me.grdControlHistorico.MenuManager = Me.RibbonControl1
        Me.grdControlHistorico.Name = "grdControlHistorico"
        Me.grdControlHistorico.Size = New System.Drawing.Size(512, 268)
        Me.grdControlHistorico.TabIndex = 59
        Me.grdControlHistorico.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tlViewHistorico})
        '
        'tlViewHistorico
        '
        Me.tlViewHistorico.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.tlColunaNomeOperador, Me.tlColunaCodigoOperador, Me.tlColunaDataOperacao, Me.tlColunaLog})
        Me.tlViewHistorico.GridControl = Me.grdControlHistorico
        Me.tlViewHistorico.Name = "tlViewHistorico"
        Me.tlViewHistorico.OptionsTiles.GroupTextPadding = New System.Windows.Forms.Padding(12, 8, 12, 8)
        Me.tlViewHistorico.OptionsTiles.IndentBetweenGroups = 0
        Me.tlViewHistorico.OptionsTiles.IndentBetweenItems = 0
        Me.tlViewHistorico.OptionsTiles.ItemSize = New System.Drawing.Size(240, 102)
        Me.tlViewHistorico.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.Kanban
        Me.tlViewHistorico.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tlViewHistorico.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        Me.tlViewHistorico.OptionsTiles.RowCount = 0
        TableColumnDefinition85.Length.Value = 87.0R
        Me.tlViewHistorico.TileColumns.Add(TableColumnDefinition85)
        TableRowDefinition121.Length.Value = 13.0R
        TableRowDefinition122.Length.Value = 17.0R
        TableRowDefinition123.Length.Value = 16.0R
        TableRowDefinition124.Length.Value = 40.0R
        Me.tlViewHistorico.TileRows.Add(TableRowDefinition121)
        Me.tlViewHistorico.TileRows.Add(TableRowDefinition122)
        Me.tlViewHistorico.TileRows.Add(TableRowDefinition123)
        Me.tlViewHistorico.TileRows.Add(TableRowDefinition124)
        TileViewItemElement25.Column = Me.tlColunaCodigoOperador
        TileViewItemElement25.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement25.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement25.Text = "tlColunaCodigoOperador"
        TileViewItemElement25.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement26.Column = Me.tlColunaNomeOperador
        TileViewItemElement26.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement26.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement26.RowIndex = 1
        TileViewItemElement26.Text = "tlColunaNomeOperador"
        TileViewItemElement26.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement27.Column = Me.tlColunaDataOperacao
        TileViewItemElement27.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement27.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement27.RowIndex = 2
        TileViewItemElement27.Text = "tlColunaDataOperacao"
        TileViewItemElement27.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement28.Appearance.Normal.Options.UseTextOptions = True
        TileViewItemElement28.Appearance.Normal.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        TileViewItemElement28.Appearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        TileViewItemElement28.Column = Me.tlColunaLog
        TileViewItemElement28.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement28.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement28.RowIndex = 3
        TileViewItemElement28.Text = "tlColunaLog"
        TileViewItemElement28.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        Me.tlViewHistorico.TileTemplate.Add(TileViewItemElement25)
        Me.tlViewHistorico.TileTemplate.Add(TileViewItemElement26)
        Me.tlViewHistorico.TileTemplate.Add(TileViewItemElement27)
        Me.tlViewHistorico.TileTemplate.Add(TileViewItemElement28)
        '
        'lcBaseGrpHistorico
        '
        Me.lcBaseGrpHistorico.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcBaseGrpHistorico.GroupBordersVisible = False
        Me.lcBaseGrpHistorico.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciGrdHistorico})
        Me.lcBaseGrpHistorico.Name = "Root"
        Me.lcBaseGrpHistorico.Size = New System.Drawing.Size(536, 292)
        Me.lcBaseGrpHistorico.TextVisible = False
        '
        'lciGrdHistorico
        '
        Me.lciGrdHistorico.Control = Me.grdControlHistorico
        Me.lciGrdHistorico.Location = New System.Drawing.Point(0, 0)
        Me.lciGrdHistorico.MinSize = New System.Drawing.Size(104, 24)
        Me.lciGrdHistorico.Name = "lciGrdHistorico"
        Me.lciGrdHistorico.Size = New System.Drawing.Size(516, 272)
        Me.lciGrdHistorico.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGrdHistorico.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrdHistorico.TextVisible = False
        '
        'tabEspeciais
        '
        Me.tabEspeciais.Appearance.BackColor = System.Drawing.Color.White
        Me.tabEspeciais.Appearance.Options.UseBackColor = True
        Me.tabEspeciais.Caption = "Especiais"
        Me.tabEspeciais.Controls.Add(Me.grpEspeciais)
        Me.tabEspeciais.ImageOptions.Image = My.Resources.Resources.especiais_16
        Me.tabEspeciais.ItemShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.tabEspeciais.Name = "tabEspeciais"
        Me.tabEspeciais.Properties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.tabEspeciais.Size = New System.Drawing.Size(536, 292)
        '
        'grpEspeciais
        '
        Me.grpEspeciais.Appearance.BackColor = System.Drawing.Color.White
        Me.grpEspeciais.Appearance.Options.UseBackColor = True
        Me.grpEspeciais.Controls.Add(Me.lcBaseGrpEspeciais)
        Me.grpEspeciais.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpEspeciais.GroupStyle = DevExpress.Utils.GroupStyle.Light
        Me.grpEspeciais.Location = New System.Drawing.Point(0, 0)
        Me.grpEspeciais.Name = "grpEspeciais"
        Me.grpEspeciais.Size = New System.Drawing.Size(536, 292)
        Me.grpEspeciais.TabIndex = 45
        Me.grpEspeciais.Text = "Especiais"
        '
        'lcBaseGrpEspeciais
        '
        Me.lcBaseGrpEspeciais.Controls.Add(Me.cmbObrigatorios)
        Me.lcBaseGrpEspeciais.Controls.Add(Me.chkPizza)
        Me.lcBaseGrpEspeciais.Controls.Add(Me.cmbAdicionais)
        Me.lcBaseGrpEspeciais.Controls.Add(Me.chkCombo)
        Me.lcBaseGrpEspeciais.Controls.Add(Me.cmbMontagem)
        Me.lcBaseGrpEspeciais.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBaseGrpEspeciais.Location = New System.Drawing.Point(2, 21)
        Me.lcBaseGrpEspeciais.Name = "lcBaseGrpEspeciais"
        Me.lcBaseGrpEspeciais.Root = Me.lcGrpBaseGrpEspeciais
        Me.lcBaseGrpEspeciais.Size = New System.Drawing.Size(532, 269)
        Me.lcBaseGrpEspeciais.TabIndex = 0
        Me.lcBaseGrpEspeciais.Text = "LayoutControl2"
        '
        'cmbObrigatorios
        '
        Me.cmbObrigatorios.Location = New System.Drawing.Point(363, 82)
        Me.cmbObrigatorios.MenuManager = Me.RibbonControl1
        Me.cmbObrigatorios.Name = "cmbObrigatorios"
        Me.cmbObrigatorios.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbObrigatorios.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbObrigatorios.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbObrigatorios.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbObrigatorios.Size = New System.Drawing.Size(157, 20)
        Me.cmbObrigatorios.StyleController = Me.lcBaseGrpEspeciais
        Me.cmbObrigatorios.TabIndex = 50
        '
        'chkPizza
        '
        Me.chkPizza.EnterMoveNextControl = True
        Me.chkPizza.Location = New System.Drawing.Point(12, 12)
        Me.chkPizza.MenuManager = Me.RibbonControl1
        Me.chkPizza.Name = "chkPizza"
        Me.chkPizza.Properties.Caption = "Pizza"
        Me.chkPizza.Size = New System.Drawing.Size(100, 19)
        Me.chkPizza.StyleController = Me.lcBaseGrpEspeciais
        Me.chkPizza.TabIndex = 46
        '
        'cmbAdicionais
        '
        Me.cmbAdicionais.EnterMoveNextControl = True
        Me.cmbAdicionais.Location = New System.Drawing.Point(202, 82)
        Me.cmbAdicionais.MenuManager = Me.RibbonControl1
        Me.cmbAdicionais.Name = "cmbAdicionais"
        Me.cmbAdicionais.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbAdicionais.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbAdicionais.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbAdicionais.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbAdicionais.Size = New System.Drawing.Size(157, 20)
        Me.cmbAdicionais.StyleController = Me.lcBaseGrpEspeciais
        Me.cmbAdicionais.TabIndex = 49
        '
        'chkCombo
        '
        Me.chkCombo.EnterMoveNextControl = True
        Me.chkCombo.Location = New System.Drawing.Point(12, 39)
        Me.chkCombo.MenuManager = Me.RibbonControl1
        Me.chkCombo.Name = "chkCombo"
        Me.chkCombo.Properties.Caption = "Combo"
        Me.chkCombo.Size = New System.Drawing.Size(100, 19)
        Me.chkCombo.StyleController = Me.lcBaseGrpEspeciais
        Me.chkCombo.TabIndex = 47
        '
        'cmbMontagem
        '
        Me.cmbMontagem.Enabled = False
        Me.cmbMontagem.EnterMoveNextControl = True
        Me.cmbMontagem.Location = New System.Drawing.Point(12, 82)
        Me.cmbMontagem.MenuManager = Me.RibbonControl1
        Me.cmbMontagem.Name = "cmbMontagem"
        Me.cmbMontagem.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbMontagem.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbMontagem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbMontagem.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbMontagem.Size = New System.Drawing.Size(186, 20)
        Me.cmbMontagem.StyleController = Me.lcBaseGrpEspeciais
        Me.cmbMontagem.TabIndex = 48
        '
        'lcGrpBaseGrpEspeciais
        '
        Me.lcGrpBaseGrpEspeciais.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBaseGrpEspeciais.GroupBordersVisible = False
        Me.lcGrpBaseGrpEspeciais.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.EmptySpaceItem2, Me.LayoutControlItem10, Me.lciCmbGrupoMontagem, Me.lciCmbAdicionais, Me.lciCmbGrupoObrigatorios})
        Me.lcGrpBaseGrpEspeciais.Name = "lcGrpBaseGrpEspeciais"
        Me.lcGrpBaseGrpEspeciais.Size = New System.Drawing.Size(532, 269)
        Me.lcGrpBaseGrpEspeciais.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.chkPizza
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(104, 0)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(50, 23)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(512, 27)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 94)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(512, 155)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.chkCombo
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 27)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(104, 0)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(59, 23)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(512, 27)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'lciCmbGrupoMontagem
        '
        Me.lciCmbGrupoMontagem.Control = Me.cmbMontagem
        Me.lciCmbGrupoMontagem.Location = New System.Drawing.Point(0, 54)
        Me.lciCmbGrupoMontagem.Name = "lciCmbGrupoMontagem"
        Me.lciCmbGrupoMontagem.Size = New System.Drawing.Size(190, 40)
        Me.lciCmbGrupoMontagem.Text = "Grupo de Montagem"
        Me.lciCmbGrupoMontagem.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCmbGrupoMontagem.TextSize = New System.Drawing.Size(97, 13)
        '
        'lciCmbAdicionais
        '
        Me.lciCmbAdicionais.Control = Me.cmbAdicionais
        Me.lciCmbAdicionais.Location = New System.Drawing.Point(190, 54)
        Me.lciCmbAdicionais.Name = "lciCmbAdicionais"
        Me.lciCmbAdicionais.Size = New System.Drawing.Size(161, 40)
        Me.lciCmbAdicionais.Text = "Grupo de Adicionais"
        Me.lciCmbAdicionais.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCmbAdicionais.TextSize = New System.Drawing.Size(97, 13)
        '
        'lciCmbGrupoObrigatorios
        '
        Me.lciCmbGrupoObrigatorios.Control = Me.cmbObrigatorios
        Me.lciCmbGrupoObrigatorios.Location = New System.Drawing.Point(351, 54)
        Me.lciCmbGrupoObrigatorios.Name = "lciCmbGrupoObrigatorios"
        Me.lciCmbGrupoObrigatorios.Size = New System.Drawing.Size(161, 40)
        Me.lciCmbGrupoObrigatorios.Text = "Grupo Obrigatorios"
        Me.lciCmbGrupoObrigatorios.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCmbGrupoObrigatorios.TextSize = New System.Drawing.Size(97, 13)
        '
        'tabIpi
        '
        Me.tabIpi.Appearance.BackColor = System.Drawing.Color.White
        Me.tabIpi.Appearance.Options.UseBackColor = True
        Me.tabIpi.Caption = "IPI"
        Me.tabIpi.Controls.Add(Me.grpCtrlIpi)
        Me.tabIpi.ImageOptions.Image = My.Resources.Resources.nfe_16
        Me.tabIpi.ItemShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.tabIpi.Name = "tabIpi"
        Me.tabIpi.Properties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.tabIpi.Size = New System.Drawing.Size(536, 292)
        '
        'grpCtrlIpi
        '
        Me.grpCtrlIpi.Appearance.BackColor = System.Drawing.Color.White
        Me.grpCtrlIpi.Appearance.Options.UseBackColor = True
        Me.grpCtrlIpi.CaptionImageOptions.Image = My.Resources.Resources.nfe_16
        Me.grpCtrlIpi.Controls.Add(Me.lcBaseGrpIpi)
        Me.grpCtrlIpi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpCtrlIpi.GroupStyle = DevExpress.Utils.GroupStyle.Light
        Me.grpCtrlIpi.Location = New System.Drawing.Point(0, 0)
        Me.grpCtrlIpi.MinimumSize = New System.Drawing.Size(500, 0)
        Me.grpCtrlIpi.Name = "grpCtrlIpi"
        Me.grpCtrlIpi.Size = New System.Drawing.Size(536, 292)
        Me.grpCtrlIpi.TabIndex = 31
        Me.grpCtrlIpi.Text = "IPI"
        '
        'lcBaseGrpIpi
        '
        Me.lcBaseGrpIpi.AllowCustomization = False
        Me.lcBaseGrpIpi.Controls.Add(Me.txtCodigoBeneficioFiscal)
        Me.lcBaseGrpIpi.Controls.Add(Me.txtCnpjFabricanteMercadoriaIpi)
        Me.lcBaseGrpIpi.Controls.Add(Me.cmbIndicadorEscalaRelevanteIpi)
        Me.lcBaseGrpIpi.Controls.Add(Me.cmbCategoriaIpi)
        Me.lcBaseGrpIpi.Controls.Add(Me.txtCodigoEnquadramentoLegal)
        Me.lcBaseGrpIpi.Controls.Add(Me.txtQuantidadeSeloControleIpi)
        Me.lcBaseGrpIpi.Controls.Add(Me.txtCodigoSeloDeControleIpi)
        Me.lcBaseGrpIpi.Controls.Add(Me.txtCnpjProdutorIpi)
        Me.lcBaseGrpIpi.Controls.Add(Me.txtClasseEnquadramentoIpi)
        Me.lcBaseGrpIpi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBaseGrpIpi.Location = New System.Drawing.Point(2, 21)
        Me.lcBaseGrpIpi.Name = "lcBaseGrpIpi"
        Me.lcBaseGrpIpi.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseGrpIpi.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseGrpIpi.Root = Me.lcGrpBaseGrpTabDadosFiscaisIpi
        Me.lcBaseGrpIpi.Size = New System.Drawing.Size(532, 269)
        Me.lcBaseGrpIpi.TabIndex = 0
        Me.lcBaseGrpIpi.Text = "LayoutControl1"
        '
        'txtCodigoBeneficioFiscal
        '
        Me.txtCodigoBeneficioFiscal.Location = New System.Drawing.Point(12, 188)
        Me.txtCodigoBeneficioFiscal.MenuManager = Me.RibbonControl1
        Me.txtCodigoBeneficioFiscal.Name = "txtCodigoBeneficioFiscal"
        Me.txtCodigoBeneficioFiscal.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoBeneficioFiscal.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoBeneficioFiscal.Size = New System.Drawing.Size(508, 20)
        Me.txtCodigoBeneficioFiscal.TabIndex = 40
        '
        'txtCnpjFabricanteMercadoriaIpi
        '
        Me.txtCnpjFabricanteMercadoriaIpi.EnterMoveNextControl = True
        Me.txtCnpjFabricanteMercadoriaIpi.Location = New System.Drawing.Point(264, 148)
        Me.txtCnpjFabricanteMercadoriaIpi.MenuManager = Me.RibbonControl1
        Me.txtCnpjFabricanteMercadoriaIpi.Name = "txtCnpjFabricanteMercadoriaIpi"
        Me.txtCnpjFabricanteMercadoriaIpi.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCnpjFabricanteMercadoriaIpi.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCnpjFabricanteMercadoriaIpi.Size = New System.Drawing.Size(256, 20)
        Me.txtCnpjFabricanteMercadoriaIpi.TabIndex = 39
        '
        'cmbIndicadorEscalaRelevanteIpi
        '
        Me.cmbIndicadorEscalaRelevanteIpi.EnterMoveNextControl = True
        Me.cmbIndicadorEscalaRelevanteIpi.Location = New System.Drawing.Point(12, 148)
        Me.cmbIndicadorEscalaRelevanteIpi.MenuManager = Me.RibbonControl1
        Me.cmbIndicadorEscalaRelevanteIpi.Name = "cmbIndicadorEscalaRelevanteIpi"
        Me.cmbIndicadorEscalaRelevanteIpi.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbIndicadorEscalaRelevanteIpi.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbIndicadorEscalaRelevanteIpi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbIndicadorEscalaRelevanteIpi.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbIndicadorEscalaRelevanteIpi.Size = New System.Drawing.Size(248, 20)
        Me.cmbIndicadorEscalaRelevanteIpi.TabIndex = 38
        '
        'cmbCategoriaIpi
        '
        Me.cmbCategoriaIpi.EnterMoveNextControl = True
        Me.cmbCategoriaIpi.Location = New System.Drawing.Point(264, 28)
        Me.cmbCategoriaIpi.MenuManager = Me.RibbonControl1
        Me.cmbCategoriaIpi.Name = "cmbCategoriaIpi"
        Me.cmbCategoriaIpi.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbCategoriaIpi.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbCategoriaIpi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCategoriaIpi.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbCategoriaIpi.Size = New System.Drawing.Size(256, 20)
        Me.cmbCategoriaIpi.TabIndex = 33
        '
        'txtCodigoEnquadramentoLegal
        '
        Me.txtCodigoEnquadramentoLegal.EnterMoveNextControl = True
        Me.txtCodigoEnquadramentoLegal.Location = New System.Drawing.Point(12, 28)
        Me.txtCodigoEnquadramentoLegal.MenuManager = Me.RibbonControl1
        Me.txtCodigoEnquadramentoLegal.Name = "txtCodigoEnquadramentoLegal"
        Me.txtCodigoEnquadramentoLegal.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoEnquadramentoLegal.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoEnquadramentoLegal.Size = New System.Drawing.Size(248, 20)
        Me.txtCodigoEnquadramentoLegal.TabIndex = 32
        '
        'txtQuantidadeSeloControleIpi
        '
        Me.txtQuantidadeSeloControleIpi.EnterMoveNextControl = True
        Me.txtQuantidadeSeloControleIpi.Location = New System.Drawing.Point(264, 108)
        Me.txtQuantidadeSeloControleIpi.MenuManager = Me.RibbonControl1
        Me.txtQuantidadeSeloControleIpi.Name = "txtQuantidadeSeloControleIpi"
        Me.txtQuantidadeSeloControleIpi.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQuantidadeSeloControleIpi.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtQuantidadeSeloControleIpi.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtQuantidadeSeloControleIpi.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtQuantidadeSeloControleIpi.Size = New System.Drawing.Size(256, 20)
        Me.txtQuantidadeSeloControleIpi.TabIndex = 37
        '
        'txtCodigoSeloDeControleIpi
        '
        Me.txtCodigoSeloDeControleIpi.EnterMoveNextControl = True
        Me.txtCodigoSeloDeControleIpi.Location = New System.Drawing.Point(12, 108)
        Me.txtCodigoSeloDeControleIpi.MenuManager = Me.RibbonControl1
        Me.txtCodigoSeloDeControleIpi.Name = "txtCodigoSeloDeControleIpi"
        Me.txtCodigoSeloDeControleIpi.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoSeloDeControleIpi.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoSeloDeControleIpi.Size = New System.Drawing.Size(248, 20)
        Me.txtCodigoSeloDeControleIpi.TabIndex = 36
        '
        'txtCnpjProdutorIpi
        '
        Me.txtCnpjProdutorIpi.EnterMoveNextControl = True
        Me.txtCnpjProdutorIpi.Location = New System.Drawing.Point(264, 68)
        Me.txtCnpjProdutorIpi.MenuManager = Me.RibbonControl1
        Me.txtCnpjProdutorIpi.Name = "txtCnpjProdutorIpi"
        Me.txtCnpjProdutorIpi.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCnpjProdutorIpi.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCnpjProdutorIpi.Size = New System.Drawing.Size(256, 20)
        Me.txtCnpjProdutorIpi.TabIndex = 35
        '
        'txtClasseEnquadramentoIpi
        '
        Me.txtClasseEnquadramentoIpi.EnterMoveNextControl = True
        Me.txtClasseEnquadramentoIpi.Location = New System.Drawing.Point(12, 68)
        Me.txtClasseEnquadramentoIpi.MenuManager = Me.RibbonControl1
        Me.txtClasseEnquadramentoIpi.Name = "txtClasseEnquadramentoIpi"
        Me.txtClasseEnquadramentoIpi.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtClasseEnquadramentoIpi.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtClasseEnquadramentoIpi.Size = New System.Drawing.Size(248, 20)
        Me.txtClasseEnquadramentoIpi.TabIndex = 34
        '
        'lcGrpBaseGrpTabDadosFiscaisIpi
        '
        Me.lcGrpBaseGrpTabDadosFiscaisIpi.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcGrpBaseGrpTabDadosFiscaisIpi.GroupBordersVisible = False
    End Sub

End Class
