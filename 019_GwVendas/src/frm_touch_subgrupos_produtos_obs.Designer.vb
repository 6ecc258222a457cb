Partial Class frm_touch_subgrupos_produtos_obs
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Você pode modificá-lo usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_touch_subgrupos_produtos_obs))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcForm = New DevExpress.XtraLayout.LayoutControl()
        Me.btnPosicaoMesa = New DevExpress.XtraEditors.SimpleButton()
        Me.btnResumoVendas = New DevExpress.XtraEditors.SimpleButton()
        Me.tbMenu = New DevExpress.XtraBars.Navigation.TileBar()
        Me.pctBtnScrollCimaVendidos = New DevExpress.XtraEditors.PictureEdit()
        Me.pctBtnScrollBaixoSubgrupos = New DevExpress.XtraEditors.PictureEdit()
        Me.pctBtnScrollCimaSubgrupos = New DevExpress.XtraEditors.PictureEdit()
        Me.pctBtnScrollBaixoObs = New DevExpress.XtraEditors.PictureEdit()
        Me.pctBtnScrollCimaObs = New DevExpress.XtraEditors.PictureEdit()
        Me.pctBtnScrollBaixoProdutos = New DevExpress.XtraEditors.PictureEdit()
        Me.pctBtnScrollCimaProdutos = New DevExpress.XtraEditors.PictureEdit()
        Me.btnMenos = New DevExpress.XtraEditors.SimpleButton()
        Me.btnMais = New DevExpress.XtraEditors.SimpleButton()
        Me.tcSubGrupos = New DevExpress.XtraEditors.TileControl()
        Me.txtBtnPesquisa = New DevExpress.XtraEditors.ButtonEdit()
        Me.pctBtnScrollBaixoVendidos = New DevExpress.XtraEditors.PictureEdit()
        Me.btnNovaObservacao = New DevExpress.XtraEditors.SimpleButton()
        Me.btnZeraObservacaoProduto = New DevExpress.XtraEditors.SimpleButton()
        Me.lblQtdPadrao = New DevExpress.XtraEditors.LabelControl()
        Me.tcObservacao = New DevExpress.XtraEditors.TileControl()
        Me.tcProdutos = New DevExpress.XtraEditors.TileControl()
        Me.lcgGrupo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciProdutos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciObs = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciSubGrupos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnNovaObservacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnBaixoProdutos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnZeraObservacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciQtdPadrao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciApaga = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnPizza = New DevExpress.XtraLayout.LayoutControlItem()
        Me.spacoQtd1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.spacoQtd2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciBtnScroolCima = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciBtnScrollBaixo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciBtnScrollObsCima = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciBtnScrollBaixoObs = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnScrollCimaSubGrupos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnScrollBaixoSubGrupo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciBtnScrollCimaProdutos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnResumoVendas = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPosicaoMesaCartao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.btnAlterarQuantidade = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcForm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcForm.SuspendLayout()
        CType(Me.pctBtnScrollCimaVendidos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctBtnScrollBaixoSubgrupos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctBtnScrollCimaSubgrupos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctBtnScrollBaixoObs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctBtnScrollCimaObs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctBtnScrollBaixoProdutos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctBtnScrollCimaProdutos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBtnPesquisa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctBtnScrollBaixoVendidos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciObs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSubGrupos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnNovaObservacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnBaixoProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnZeraObservacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciQtdPadrao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciApaga, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnPizza, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spacoQtd1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spacoQtd2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnScroolCima, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnScrollBaixo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnScrollObsCima, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnScrollBaixoObs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnScrollCimaSubGrupos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnScrollBaixoSubGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnScrollCimaProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnResumoVendas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPosicaoMesaCartao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcForm
        '
        Me.lcForm.AllowCustomization = False
        Me.lcForm.Controls.Add(Me.btnAlterarQuantidade)
        Me.lcForm.Controls.Add(Me.btnPosicaoMesa)
        Me.lcForm.Controls.Add(Me.btnResumoVendas)
        Me.lcForm.Controls.Add(Me.tbMenu)
        Me.lcForm.Controls.Add(Me.pctBtnScrollCimaVendidos)
        Me.lcForm.Controls.Add(Me.pctBtnScrollBaixoSubgrupos)
        Me.lcForm.Controls.Add(Me.pctBtnScrollCimaSubgrupos)
        Me.lcForm.Controls.Add(Me.pctBtnScrollBaixoObs)
        Me.lcForm.Controls.Add(Me.pctBtnScrollCimaObs)
        Me.lcForm.Controls.Add(Me.pctBtnScrollBaixoProdutos)
        Me.lcForm.Controls.Add(Me.pctBtnScrollCimaProdutos)
        Me.lcForm.Controls.Add(Me.btnMenos)
        Me.lcForm.Controls.Add(Me.btnMais)
        Me.lcForm.Controls.Add(Me.tcSubGrupos)
        Me.lcForm.Controls.Add(Me.txtBtnPesquisa)
        Me.lcForm.Controls.Add(Me.pctBtnScrollBaixoVendidos)
        Me.lcForm.Controls.Add(Me.btnNovaObservacao)
        Me.lcForm.Controls.Add(Me.btnZeraObservacaoProduto)
        Me.lcForm.Controls.Add(Me.lblQtdPadrao)
        Me.lcForm.Controls.Add(Me.tcObservacao)
        Me.lcForm.Controls.Add(Me.tcProdutos)
        Me.lcForm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcForm.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lcForm.Location = New System.Drawing.Point(0, 0)
        Me.lcForm.Margin = New System.Windows.Forms.Padding(0)
        Me.lcForm.Name = "lcForm"
        Me.lcForm.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(915, 281, 650, 399)
        Me.lcForm.OptionsFocus.EnableAutoTabOrder = False
        Me.lcForm.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcForm.Root = Me.lcgGrupo
        Me.lcForm.Size = New System.Drawing.Size(900, 650)
        Me.lcForm.TabIndex = 0
        Me.lcForm.Text = "LayoutControl1"
        '
        'btnPosicaoMesa
        '
        Me.btnPosicaoMesa.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnPosicaoMesa.ImageOptions.Image = CType(resources.GetObject("btnPosicaoMesa.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPosicaoMesa.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnPosicaoMesa.Location = New System.Drawing.Point(2, 326)
        Me.btnPosicaoMesa.Name = "btnPosicaoMesa"
        Me.btnPosicaoMesa.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnPosicaoMesa.Size = New System.Drawing.Size(44, 44)
        Me.btnPosicaoMesa.TabIndex = 39
        '
        'btnResumoVendas
        '
        Me.btnResumoVendas.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnResumoVendas.ImageOptions.Image = My.Resources.Resources.DetalhesProdutoPreenchidoAzulPadrao32x32
        Me.btnResumoVendas.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnResumoVendas.Location = New System.Drawing.Point(2, 374)
        Me.btnResumoVendas.Name = "btnResumoVendas"
        Me.btnResumoVendas.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnResumoVendas.Size = New System.Drawing.Size(44, 44)
        Me.btnResumoVendas.TabIndex = 38
        '
        'tbMenu
        '
        Me.tbMenu.AllowDrag = False
        Me.tbMenu.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tbMenu.Location = New System.Drawing.Point(727, 60)
        Me.tbMenu.Name = "tbMenu"
        Me.tbMenu.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tbMenu.Padding = New System.Windows.Forms.Padding(5, 7, 0, 7)
        Me.tbMenu.ScrollMode = DevExpress.XtraEditors.TileControlScrollMode.ScrollBar
        Me.tbMenu.ShowItemShadow = True
        Me.tbMenu.Size = New System.Drawing.Size(169, 206)
        Me.tbMenu.TabIndex = 37
        Me.tbMenu.Text = "TileBar1"
        '
        'pctBtnScrollCimaVendidos
        '
        Me.pctBtnScrollCimaVendidos.EditValue = My.Resources.Resources.btn_scroll_up39x39
        Me.pctBtnScrollCimaVendidos.Location = New System.Drawing.Point(4, 268)
        Me.pctBtnScrollCimaVendidos.Margin = New System.Windows.Forms.Padding(0)
        Me.pctBtnScrollCimaVendidos.MaximumSize = New System.Drawing.Size(44, 44)
        Me.pctBtnScrollCimaVendidos.MinimumSize = New System.Drawing.Size(44, 44)
        Me.pctBtnScrollCimaVendidos.Name = "pctBtnScrollCimaVendidos"
        Me.pctBtnScrollCimaVendidos.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pctBtnScrollCimaVendidos.Properties.Appearance.Options.UseBackColor = True
        Me.pctBtnScrollCimaVendidos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pctBtnScrollCimaVendidos.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.pctBtnScrollCimaVendidos.Size = New System.Drawing.Size(44, 44)
        Me.pctBtnScrollCimaVendidos.TabIndex = 36
        '
        'pctBtnScrollBaixoSubgrupos
        '
        Me.pctBtnScrollBaixoSubgrupos.EditValue = My.Resources.Resources.btn_scroll_down30x30
        Me.pctBtnScrollBaixoSubgrupos.Location = New System.Drawing.Point(802, 22)
        Me.pctBtnScrollBaixoSubgrupos.Name = "pctBtnScrollBaixoSubgrupos"
        Me.pctBtnScrollBaixoSubgrupos.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pctBtnScrollBaixoSubgrupos.Properties.Appearance.Options.UseBackColor = True
        Me.pctBtnScrollBaixoSubgrupos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pctBtnScrollBaixoSubgrupos.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.pctBtnScrollBaixoSubgrupos.Size = New System.Drawing.Size(39, 38)
        Me.pctBtnScrollBaixoSubgrupos.TabIndex = 35
        '
        'pctBtnScrollCimaSubgrupos
        '
        Me.pctBtnScrollCimaSubgrupos.EditValue = My.Resources.Resources.btn_scroll_up30x30
        Me.pctBtnScrollCimaSubgrupos.Location = New System.Drawing.Point(732, 22)
        Me.pctBtnScrollCimaSubgrupos.Name = "pctBtnScrollCimaSubgrupos"
        Me.pctBtnScrollCimaSubgrupos.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pctBtnScrollCimaSubgrupos.Properties.Appearance.Options.UseBackColor = True
        Me.pctBtnScrollCimaSubgrupos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pctBtnScrollCimaSubgrupos.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.pctBtnScrollCimaSubgrupos.Size = New System.Drawing.Size(70, 38)
        Me.pctBtnScrollCimaSubgrupos.TabIndex = 34
        '
        'pctBtnScrollBaixoObs
        '
        Me.pctBtnScrollBaixoObs.EditValue = My.Resources.Resources.btn_scroll_down30x30
        Me.pctBtnScrollBaixoObs.Location = New System.Drawing.Point(683, 588)
        Me.pctBtnScrollBaixoObs.Name = "pctBtnScrollBaixoObs"
        Me.pctBtnScrollBaixoObs.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pctBtnScrollBaixoObs.Properties.Appearance.Options.UseBackColor = True
        Me.pctBtnScrollBaixoObs.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pctBtnScrollBaixoObs.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.pctBtnScrollBaixoObs.Size = New System.Drawing.Size(32, 38)
        Me.pctBtnScrollBaixoObs.TabIndex = 33
        '
        'pctBtnScrollCimaObs
        '
        Me.pctBtnScrollCimaObs.EditValue = My.Resources.Resources.btn_scroll_up30x30
        Me.pctBtnScrollCimaObs.Location = New System.Drawing.Point(683, 528)
        Me.pctBtnScrollCimaObs.Name = "pctBtnScrollCimaObs"
        Me.pctBtnScrollCimaObs.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pctBtnScrollCimaObs.Properties.Appearance.Options.UseBackColor = True
        Me.pctBtnScrollCimaObs.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pctBtnScrollCimaObs.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.pctBtnScrollCimaObs.Size = New System.Drawing.Size(32, 60)
        Me.pctBtnScrollCimaObs.TabIndex = 32
        '
        'pctBtnScrollBaixoProdutos
        '
        Me.pctBtnScrollBaixoProdutos.EditValue = My.Resources.Resources.btn_scroll_down30x30
        Me.pctBtnScrollBaixoProdutos.Location = New System.Drawing.Point(679, 205)
        Me.pctBtnScrollBaixoProdutos.Name = "pctBtnScrollBaixoProdutos"
        Me.pctBtnScrollBaixoProdutos.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pctBtnScrollBaixoProdutos.Properties.Appearance.Options.UseBackColor = True
        Me.pctBtnScrollBaixoProdutos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pctBtnScrollBaixoProdutos.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.pctBtnScrollBaixoProdutos.Size = New System.Drawing.Size(32, 44)
        Me.pctBtnScrollBaixoProdutos.TabIndex = 31
        '
        'pctBtnScrollCimaProdutos
        '
        Me.pctBtnScrollCimaProdutos.EditValue = My.Resources.Resources.btn_scroll_up30x30
        Me.pctBtnScrollCimaProdutos.Location = New System.Drawing.Point(681, 145)
        Me.pctBtnScrollCimaProdutos.Margin = New System.Windows.Forms.Padding(0)
        Me.pctBtnScrollCimaProdutos.Name = "pctBtnScrollCimaProdutos"
        Me.pctBtnScrollCimaProdutos.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pctBtnScrollCimaProdutos.Properties.Appearance.Options.UseBackColor = True
        Me.pctBtnScrollCimaProdutos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pctBtnScrollCimaProdutos.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.pctBtnScrollCimaProdutos.Size = New System.Drawing.Size(32, 60)
        Me.pctBtnScrollCimaProdutos.TabIndex = 30
        '
        'btnMenos
        '
        Me.btnMenos.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnMenos.Appearance.Options.UseBackColor = True
        Me.btnMenos.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnMenos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMenos.ImageOptions.Image = CType(resources.GetObject("btnMenos.ImageOptions.Image"), System.Drawing.Image)
        Me.btnMenos.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.BottomCenter
        Me.btnMenos.Location = New System.Drawing.Point(320, 77)
        Me.btnMenos.MaximumSize = New System.Drawing.Size(40, 0)
        Me.btnMenos.MinimumSize = New System.Drawing.Size(40, 0)
        Me.btnMenos.Name = "btnMenos"
        Me.btnMenos.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnMenos.Size = New System.Drawing.Size(40, 36)
        Me.btnMenos.TabIndex = 23
        '
        'btnMais
        '
        Me.btnMais.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnMais.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMais.ImageOptions.Image = CType(resources.GetObject("btnMais.ImageOptions.Image"), System.Drawing.Image)
        Me.btnMais.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.BottomCenter
        Me.btnMais.Location = New System.Drawing.Point(445, 77)
        Me.btnMais.MaximumSize = New System.Drawing.Size(40, 0)
        Me.btnMais.MinimumSize = New System.Drawing.Size(40, 0)
        Me.btnMais.Name = "btnMais"
        Me.btnMais.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnMais.Size = New System.Drawing.Size(40, 36)
        Me.btnMais.TabIndex = 19
        Me.btnMais.Tag = "APAGAR"
        '
        'tcSubGrupos
        '
        Me.tcSubGrupos.AppearanceGroupText.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tcSubGrupos.AppearanceGroupText.Options.UseFont = True
        Me.tcSubGrupos.AppearanceItem.Hovered.BackColor = System.Drawing.Color.Maroon
        Me.tcSubGrupos.AppearanceItem.Hovered.Options.UseBackColor = True
        Me.tcSubGrupos.AppearanceItem.Normal.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tcSubGrupos.AppearanceItem.Normal.Options.UseFont = True
        Me.tcSubGrupos.AppearanceItem.Selected.BackColor = System.Drawing.Color.Maroon
        Me.tcSubGrupos.AppearanceItem.Selected.Options.UseBackColor = True
        Me.tcSubGrupos.AppearanceText.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tcSubGrupos.AppearanceText.Options.UseFont = True
        Me.tcSubGrupos.BackColor = System.Drawing.Color.Transparent
        Me.tcSubGrupos.ItemCheckMode = DevExpress.XtraEditors.TileItemCheckMode.Single
        Me.tcSubGrupos.ItemSize = 60
        Me.tcSubGrupos.LayoutMode = DevExpress.XtraEditors.TileControlLayoutMode.List
        Me.tcSubGrupos.Location = New System.Drawing.Point(729, 268)
        Me.tcSubGrupos.LookAndFeel.SkinName = "McSkin"
        Me.tcSubGrupos.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tcSubGrupos.MaxId = 32
        Me.tcSubGrupos.Name = "tcSubGrupos"
        Me.tcSubGrupos.OptionsAdaptiveLayout.ItemMinSize = New System.Drawing.Size(120, 60)
        Me.tcSubGrupos.Padding = New System.Windows.Forms.Padding(0, 18, 18, 18)
        Me.tcSubGrupos.ScrollMode = DevExpress.XtraEditors.TileControlScrollMode.ScrollButtons
        Me.tcSubGrupos.Size = New System.Drawing.Size(169, 372)
        Me.tcSubGrupos.TabIndex = 4
        Me.tcSubGrupos.Text = "TileControl1"
        '
        'txtBtnPesquisa
        '
        Me.txtBtnPesquisa.EditValue = ""
        Me.txtBtnPesquisa.Location = New System.Drawing.Point(172, 18)
        Me.txtBtnPesquisa.Margin = New System.Windows.Forms.Padding(0)
        Me.txtBtnPesquisa.MaximumSize = New System.Drawing.Size(410, 40)
        Me.txtBtnPesquisa.MinimumSize = New System.Drawing.Size(410, 40)
        Me.txtBtnPesquisa.Name = "txtBtnPesquisa"
        Me.txtBtnPesquisa.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtBtnPesquisa.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBtnPesquisa.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.txtBtnPesquisa.Properties.Appearance.Options.UseBackColor = True
        Me.txtBtnPesquisa.Properties.Appearance.Options.UseFont = True
        Me.txtBtnPesquisa.Properties.Appearance.Options.UseForeColor = True
        Me.txtBtnPesquisa.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBtnPesquisa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtBtnPesquisa.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        SerializableAppearanceObject1.BackColor = System.Drawing.Color.White
        SerializableAppearanceObject1.BackColor2 = System.Drawing.Color.White
        SerializableAppearanceObject1.BorderColor = System.Drawing.Color.White
        SerializableAppearanceObject1.Options.UseBackColor = True
        SerializableAppearanceObject1.Options.UseBorderColor = True
        EditorButtonImageOptions2.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        EditorButtonImageOptions2.Image = My.Resources.Resources.NewkeyboardAtivadoVerde
        SerializableAppearanceObject5.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject5.BorderColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject5.Options.UseBackColor = True
        SerializableAppearanceObject5.Options.UseBorderColor = True
        SerializableAppearanceObject6.BackColor = System.Drawing.Color.WhiteSmoke
        SerializableAppearanceObject6.BackColor2 = System.Drawing.Color.WhiteSmoke
        SerializableAppearanceObject6.BorderColor = System.Drawing.Color.WhiteSmoke
        SerializableAppearanceObject6.Image = CType(resources.GetObject("SerializableAppearanceObject6.Image"), System.Drawing.Image)
        SerializableAppearanceObject6.Options.UseBackColor = True
        SerializableAppearanceObject6.Options.UseBorderColor = True
        SerializableAppearanceObject6.Options.UseImage = True
        SerializableAppearanceObject7.BackColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject7.BorderColor = System.Drawing.Color.Transparent
        SerializableAppearanceObject7.Options.UseBackColor = True
        SerializableAppearanceObject7.Options.UseBorderColor = True
        Me.txtBtnPesquisa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, True, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtBtnPesquisa.Properties.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtBtnPesquisa.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtBtnPesquisa.Properties.NullText = "Pesquisar"
        Me.txtBtnPesquisa.Properties.NullValuePromptShowForEmptyValue = True
        Me.txtBtnPesquisa.Properties.Padding = New System.Windows.Forms.Padding(-6)
        Me.txtBtnPesquisa.Properties.ShowNullValuePromptWhenFocused = True
        Me.txtBtnPesquisa.Size = New System.Drawing.Size(410, 40)
        Me.txtBtnPesquisa.TabIndex = 29
        Me.txtBtnPesquisa.TabStop = False
        '
        'pctBtnScrollBaixoVendidos
        '
        Me.pctBtnScrollBaixoVendidos.EditValue = My.Resources.Resources.btn_scroll_down39x39
        Me.pctBtnScrollBaixoVendidos.Location = New System.Drawing.Point(4, 484)
        Me.pctBtnScrollBaixoVendidos.Margin = New System.Windows.Forms.Padding(0)
        Me.pctBtnScrollBaixoVendidos.MaximumSize = New System.Drawing.Size(44, 44)
        Me.pctBtnScrollBaixoVendidos.MinimumSize = New System.Drawing.Size(44, 44)
        Me.pctBtnScrollBaixoVendidos.Name = "pctBtnScrollBaixoVendidos"
        Me.pctBtnScrollBaixoVendidos.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pctBtnScrollBaixoVendidos.Properties.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.pctBtnScrollBaixoVendidos.Properties.Appearance.Options.UseBackColor = True
        Me.pctBtnScrollBaixoVendidos.Properties.Appearance.Options.UseBorderColor = True
        Me.pctBtnScrollBaixoVendidos.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.Transparent
        Me.pctBtnScrollBaixoVendidos.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.pctBtnScrollBaixoVendidos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pctBtnScrollBaixoVendidos.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.pctBtnScrollBaixoVendidos.Size = New System.Drawing.Size(44, 44)
        Me.pctBtnScrollBaixoVendidos.TabIndex = 27
        '
        'btnNovaObservacao
        '
        Me.btnNovaObservacao.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnNovaObservacao.ImageOptions.Image = CType(resources.GetObject("btnNovaObservacao.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNovaObservacao.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnNovaObservacao.Location = New System.Drawing.Point(201, 443)
        Me.btnNovaObservacao.MaximumSize = New System.Drawing.Size(155, 50)
        Me.btnNovaObservacao.MinimumSize = New System.Drawing.Size(155, 50)
        Me.btnNovaObservacao.Name = "btnNovaObservacao"
        Me.btnNovaObservacao.Size = New System.Drawing.Size(155, 50)
        Me.btnNovaObservacao.TabIndex = 21
        '
        'btnZeraObservacaoProduto
        '
        Me.btnZeraObservacaoProduto.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnZeraObservacaoProduto.Enabled = False
        Me.btnZeraObservacaoProduto.ImageOptions.Image = CType(resources.GetObject("btnZeraObservacaoProduto.ImageOptions.Image"), System.Drawing.Image)
        Me.btnZeraObservacaoProduto.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnZeraObservacaoProduto.Location = New System.Drawing.Point(360, 443)
        Me.btnZeraObservacaoProduto.MaximumSize = New System.Drawing.Size(155, 50)
        Me.btnZeraObservacaoProduto.MinimumSize = New System.Drawing.Size(155, 50)
        Me.btnZeraObservacaoProduto.Name = "btnZeraObservacaoProduto"
        Me.btnZeraObservacaoProduto.Size = New System.Drawing.Size(155, 50)
        Me.btnZeraObservacaoProduto.TabIndex = 20
        '
        'lblQtdPadrao
        '
        Me.lblQtdPadrao.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblQtdPadrao.Appearance.Font = New System.Drawing.Font("Roboto", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtdPadrao.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.lblQtdPadrao.Appearance.Options.UseBackColor = True
        Me.lblQtdPadrao.Appearance.Options.UseFont = True
        Me.lblQtdPadrao.Appearance.Options.UseForeColor = True
        Me.lblQtdPadrao.Appearance.Options.UseTextOptions = True
        Me.lblQtdPadrao.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblQtdPadrao.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblQtdPadrao.Location = New System.Drawing.Point(365, 73)
        Me.lblQtdPadrao.Margin = New System.Windows.Forms.Padding(0)
        Me.lblQtdPadrao.MaximumSize = New System.Drawing.Size(75, 48)
        Me.lblQtdPadrao.MinimumSize = New System.Drawing.Size(75, 48)
        Me.lblQtdPadrao.Name = "lblQtdPadrao"
        Me.lblQtdPadrao.Size = New System.Drawing.Size(75, 48)
        Me.lblQtdPadrao.TabIndex = 17
        Me.lblQtdPadrao.Text = "1"
        '
        'tcObservacao
        '
        Me.tcObservacao.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.tcObservacao.AppearanceItem.Normal.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tcObservacao.AppearanceItem.Normal.Options.UseBackColor = True
        Me.tcObservacao.AppearanceItem.Normal.Options.UseFont = True
        Me.tcObservacao.BackColor = System.Drawing.Color.Transparent
        Me.tcObservacao.ItemSize = 60
        Me.tcObservacao.Location = New System.Drawing.Point(52, 510)
        Me.tcObservacao.Margin = New System.Windows.Forms.Padding(0)
        Me.tcObservacao.Name = "tcObservacao"
        Me.tcObservacao.Padding = New System.Windows.Forms.Padding(0, 0, 9, 0)
        Me.tcObservacao.Size = New System.Drawing.Size(627, 140)
        Me.tcObservacao.TabIndex = 6
        Me.tcObservacao.Text = "TileControl3"
        '
        'tcProdutos
        '
        Me.tcProdutos.AppearanceItem.Normal.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tcProdutos.AppearanceItem.Normal.Options.UseFont = True
        Me.tcProdutos.BackColor = System.Drawing.Color.Transparent
        Me.tcProdutos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.tcProdutos.ItemImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        Me.tcProdutos.Location = New System.Drawing.Point(52, 130)
        Me.tcProdutos.Margin = New System.Windows.Forms.Padding(0)
        Me.tcProdutos.Name = "tcProdutos"
        Me.tcProdutos.Padding = New System.Windows.Forms.Padding(0, 0, 9, 18)
        Me.tcProdutos.Size = New System.Drawing.Size(627, 302)
        Me.tcProdutos.TabIndex = 5
        Me.tcProdutos.Text = "TileControl2"
        '
        'lcgGrupo
        '
        Me.lcgGrupo.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgGrupo.GroupBordersVisible = False
        Me.lcgGrupo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciProdutos, Me.lciObs, Me.lciSubGrupos, Me.lciBtnNovaObservacao, Me.lciBtnBaixoProdutos, Me.LayoutControlItem2, Me.lciBtnZeraObservacao, Me.lciQtdPadrao, Me.lciApaga, Me.lciBtnPizza, Me.spacoQtd1, Me.spacoQtd2, Me.lciBtnScroolCima, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.lciBtnScrollBaixo, Me.EmptySpaceItem3, Me.lciBtnScrollObsCima, Me.EmptySpaceItem4, Me.lciBtnScrollBaixoObs, Me.lciBtnScrollCimaSubGrupos, Me.lciBtnScrollBaixoSubGrupo, Me.EmptySpaceItem5, Me.lciBtnScrollCimaProdutos, Me.LayoutControlItem1, Me.lciBtnResumoVendas, Me.lciPosicaoMesaCartao, Me.LayoutControlItem3})
        Me.lcgGrupo.Name = "Root"
        Me.lcgGrupo.OptionsItemText.TextToControlDistance = 0
        Me.lcgGrupo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgGrupo.Size = New System.Drawing.Size(900, 650)
        Me.lcgGrupo.TextVisible = False
        '
        'lciProdutos
        '
        Me.lciProdutos.Control = Me.tcProdutos
        Me.lciProdutos.Location = New System.Drawing.Point(52, 125)
        Me.lciProdutos.MinSize = New System.Drawing.Size(204, 1)
        Me.lciProdutos.Name = "lciProdutos"
        Me.lciProdutos.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 5, 5)
        Me.lciProdutos.Size = New System.Drawing.Size(627, 312)
        Me.lciProdutos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciProdutos.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciProdutos.TextLocation = DevExpress.Utils.Locations.Right
        Me.lciProdutos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciProdutos.TextToControlDistance = 0
        Me.lciProdutos.TextVisible = False
        '
        'lciObs
        '
        Me.lciObs.Control = Me.tcObservacao
        Me.lciObs.Location = New System.Drawing.Point(52, 510)
        Me.lciObs.MaxSize = New System.Drawing.Size(0, 140)
        Me.lciObs.MinSize = New System.Drawing.Size(1, 140)
        Me.lciObs.Name = "lciObs"
        Me.lciObs.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciObs.Size = New System.Drawing.Size(627, 140)
        Me.lciObs.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciObs.TextLocation = DevExpress.Utils.Locations.Right
        Me.lciObs.TextSize = New System.Drawing.Size(0, 0)
        Me.lciObs.TextVisible = False
        '
        'lciSubGrupos
        '
        Me.lciSubGrupos.Control = Me.tcSubGrupos
        Me.lciSubGrupos.Location = New System.Drawing.Point(727, 266)
        Me.lciSubGrupos.MaxSize = New System.Drawing.Size(173, 0)
        Me.lciSubGrupos.MinSize = New System.Drawing.Size(173, 384)
        Me.lciSubGrupos.Name = "lciSubGrupos"
        Me.lciSubGrupos.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 10)
        Me.lciSubGrupos.Size = New System.Drawing.Size(173, 384)
        Me.lciSubGrupos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciSubGrupos.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciSubGrupos.TextLocation = DevExpress.Utils.Locations.Right
        Me.lciSubGrupos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciSubGrupos.TextToControlDistance = 0
        Me.lciSubGrupos.TextVisible = False
        Me.lciSubGrupos.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciBtnNovaObservacao
        '
        Me.lciBtnNovaObservacao.Control = Me.btnNovaObservacao
        Me.lciBtnNovaObservacao.ControlAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.lciBtnNovaObservacao.FillControlToClientArea = False
        Me.lciBtnNovaObservacao.Location = New System.Drawing.Point(52, 437)
        Me.lciBtnNovaObservacao.MaxSize = New System.Drawing.Size(0, 73)
        Me.lciBtnNovaObservacao.MinSize = New System.Drawing.Size(1, 73)
        Me.lciBtnNovaObservacao.Name = "lciBtnNovaObservacao"
        Me.lciBtnNovaObservacao.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, -5, 2)
        Me.lciBtnNovaObservacao.Size = New System.Drawing.Size(306, 73)
        Me.lciBtnNovaObservacao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnNovaObservacao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnNovaObservacao.TextVisible = False
        '
        'lciBtnBaixoProdutos
        '
        Me.lciBtnBaixoProdutos.AppearanceItemCaption.BackColor = System.Drawing.Color.Transparent
        Me.lciBtnBaixoProdutos.AppearanceItemCaption.Options.UseBackColor = True
        Me.lciBtnBaixoProdutos.Control = Me.pctBtnScrollBaixoVendidos
        Me.lciBtnBaixoProdutos.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.lciBtnBaixoProdutos.FillControlToClientArea = False
        Me.lciBtnBaixoProdutos.Location = New System.Drawing.Point(0, 472)
        Me.lciBtnBaixoProdutos.MaxSize = New System.Drawing.Size(44, 0)
        Me.lciBtnBaixoProdutos.MinSize = New System.Drawing.Size(44, 1)
        Me.lciBtnBaixoProdutos.Name = "lciBtnBaixoProdutos"
        Me.lciBtnBaixoProdutos.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 12, 0)
        Me.lciBtnBaixoProdutos.Size = New System.Drawing.Size(52, 178)
        Me.lciBtnBaixoProdutos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnBaixoProdutos.Text = " "
        Me.lciBtnBaixoProdutos.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciBtnBaixoProdutos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnBaixoProdutos.TextToControlDistance = 0
        Me.lciBtnBaixoProdutos.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtBtnPesquisa
        Me.LayoutControlItem2.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItem2.FillControlToClientArea = False
        Me.LayoutControlItem2.Location = New System.Drawing.Point(52, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(0, 63)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(1, 63)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 25, 18, 0)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(675, 63)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'lciBtnZeraObservacao
        '
        Me.lciBtnZeraObservacao.Control = Me.btnZeraObservacaoProduto
        Me.lciBtnZeraObservacao.ControlAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.lciBtnZeraObservacao.FillControlToClientArea = False
        Me.lciBtnZeraObservacao.Location = New System.Drawing.Point(358, 437)
        Me.lciBtnZeraObservacao.MaxSize = New System.Drawing.Size(0, 73)
        Me.lciBtnZeraObservacao.MinSize = New System.Drawing.Size(159, 73)
        Me.lciBtnZeraObservacao.Name = "lciBtnZeraObservacao"
        Me.lciBtnZeraObservacao.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 25, -5, 2)
        Me.lciBtnZeraObservacao.Size = New System.Drawing.Size(369, 73)
        Me.lciBtnZeraObservacao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnZeraObservacao.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciBtnZeraObservacao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnZeraObservacao.TextToControlDistance = 0
        Me.lciBtnZeraObservacao.TextVisible = False
        '
        'lciQtdPadrao
        '
        Me.lciQtdPadrao.AppearanceItemCaption.BackColor = System.Drawing.Color.Transparent
        Me.lciQtdPadrao.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciQtdPadrao.AppearanceItemCaption.ForeColor = System.Drawing.Color.White
        Me.lciQtdPadrao.AppearanceItemCaption.Options.UseBackColor = True
        Me.lciQtdPadrao.AppearanceItemCaption.Options.UseFont = True
        Me.lciQtdPadrao.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciQtdPadrao.Control = Me.lblQtdPadrao
        Me.lciQtdPadrao.ControlAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.lciQtdPadrao.FillControlToClientArea = False
        Me.lciQtdPadrao.Location = New System.Drawing.Point(360, 63)
        Me.lciQtdPadrao.MaxSize = New System.Drawing.Size(85, 33)
        Me.lciQtdPadrao.MinSize = New System.Drawing.Size(85, 33)
        Me.lciQtdPadrao.Name = "lciQtdPadrao"
        Me.lciQtdPadrao.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 10, 0)
        Me.lciQtdPadrao.Size = New System.Drawing.Size(85, 62)
        Me.lciQtdPadrao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciQtdPadrao.Spacing = New DevExpress.XtraLayout.Utils.Padding(5, 0, 0, 0)
        Me.lciQtdPadrao.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciQtdPadrao.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciQtdPadrao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciQtdPadrao.TextToControlDistance = 0
        Me.lciQtdPadrao.TextVisible = False
        '
        'lciApaga
        '
        Me.lciApaga.Control = Me.btnMais
        Me.lciApaga.ControlAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.lciApaga.FillControlToClientArea = False
        Me.lciApaga.Location = New System.Drawing.Point(445, 63)
        Me.lciApaga.MaxSize = New System.Drawing.Size(40, 0)
        Me.lciApaga.MinSize = New System.Drawing.Size(40, 45)
        Me.lciApaga.Name = "lciApaga"
        Me.lciApaga.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 25, 5, 2)
        Me.lciApaga.Size = New System.Drawing.Size(40, 62)
        Me.lciApaga.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciApaga.TextSize = New System.Drawing.Size(0, 0)
        Me.lciApaga.TextVisible = False
        '
        'lciBtnPizza
        '
        Me.lciBtnPizza.AppearanceItemCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.lciBtnPizza.AppearanceItemCaption.Options.UseBackColor = True
        Me.lciBtnPizza.Control = Me.btnMenos
        Me.lciBtnPizza.ControlAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.lciBtnPizza.FillControlToClientArea = False
        Me.lciBtnPizza.Location = New System.Drawing.Point(320, 63)
        Me.lciBtnPizza.MaxSize = New System.Drawing.Size(40, 62)
        Me.lciBtnPizza.MinSize = New System.Drawing.Size(40, 62)
        Me.lciBtnPizza.Name = "lciBtnPizza"
        Me.lciBtnPizza.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 5, 2)
        Me.lciBtnPizza.Size = New System.Drawing.Size(40, 62)
        Me.lciBtnPizza.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnPizza.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnPizza.TextVisible = False
        '
        'spacoQtd1
        '
        Me.spacoQtd1.AllowHotTrack = False
        Me.spacoQtd1.Location = New System.Drawing.Point(52, 63)
        Me.spacoQtd1.MaxSize = New System.Drawing.Size(0, 55)
        Me.spacoQtd1.MinSize = New System.Drawing.Size(1, 55)
        Me.spacoQtd1.Name = "spacoQtd1"
        Me.spacoQtd1.Size = New System.Drawing.Size(268, 62)
        Me.spacoQtd1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.spacoQtd1.TextSize = New System.Drawing.Size(0, 0)
        '
        'spacoQtd2
        '
        Me.spacoQtd2.AllowHotTrack = False
        Me.spacoQtd2.Location = New System.Drawing.Point(485, 63)
        Me.spacoQtd2.MaxSize = New System.Drawing.Size(0, 55)
        Me.spacoQtd2.MinSize = New System.Drawing.Size(104, 55)
        Me.spacoQtd2.Name = "spacoQtd2"
        Me.spacoQtd2.Size = New System.Drawing.Size(242, 62)
        Me.spacoQtd2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.spacoQtd2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciBtnScroolCima
        '
        Me.lciBtnScroolCima.Control = Me.pctBtnScrollCimaProdutos
        Me.lciBtnScroolCima.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.lciBtnScroolCima.Location = New System.Drawing.Point(679, 145)
        Me.lciBtnScroolCima.MaxSize = New System.Drawing.Size(44, 80)
        Me.lciBtnScroolCima.MinSize = New System.Drawing.Size(44, 60)
        Me.lciBtnScroolCima.Name = "lciBtnScroolCima"
        Me.lciBtnScroolCima.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 12, 0, 0)
        Me.lciBtnScroolCima.Size = New System.Drawing.Size(48, 60)
        Me.lciBtnScroolCima.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnScroolCima.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnScroolCima.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(679, 125)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(70, 20)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(48, 20)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(48, 20)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(679, 249)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(39, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(39, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(48, 188)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciBtnScrollBaixo
        '
        Me.lciBtnScrollBaixo.Control = Me.pctBtnScrollBaixoProdutos
        Me.lciBtnScrollBaixo.Location = New System.Drawing.Point(679, 205)
        Me.lciBtnScrollBaixo.MaxSize = New System.Drawing.Size(44, 44)
        Me.lciBtnScrollBaixo.MinSize = New System.Drawing.Size(44, 44)
        Me.lciBtnScrollBaixo.Name = "lciBtnScrollBaixo"
        Me.lciBtnScrollBaixo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 12, 0, 0)
        Me.lciBtnScrollBaixo.Size = New System.Drawing.Size(48, 44)
        Me.lciBtnScrollBaixo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnScrollBaixo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnScrollBaixo.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(679, 510)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(70, 18)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(48, 18)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(48, 18)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciBtnScrollObsCima
        '
        Me.lciBtnScrollObsCima.Control = Me.pctBtnScrollCimaObs
        Me.lciBtnScrollObsCima.ControlAlignment = System.Drawing.ContentAlignment.TopRight
        Me.lciBtnScrollObsCima.Location = New System.Drawing.Point(679, 528)
        Me.lciBtnScrollObsCima.MaxSize = New System.Drawing.Size(44, 60)
        Me.lciBtnScrollObsCima.MinSize = New System.Drawing.Size(44, 60)
        Me.lciBtnScrollObsCima.Name = "lciBtnScrollObsCima"
        Me.lciBtnScrollObsCima.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 12, 0, 0)
        Me.lciBtnScrollObsCima.Size = New System.Drawing.Size(48, 60)
        Me.lciBtnScrollObsCima.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnScrollObsCima.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnScrollObsCima.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(679, 626)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(37, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(37, 24)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(48, 24)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciBtnScrollBaixoObs
        '
        Me.lciBtnScrollBaixoObs.Control = Me.pctBtnScrollBaixoObs
        Me.lciBtnScrollBaixoObs.ControlAlignment = System.Drawing.ContentAlignment.TopRight
        Me.lciBtnScrollBaixoObs.Location = New System.Drawing.Point(679, 588)
        Me.lciBtnScrollBaixoObs.MaxSize = New System.Drawing.Size(44, 38)
        Me.lciBtnScrollBaixoObs.MinSize = New System.Drawing.Size(44, 38)
        Me.lciBtnScrollBaixoObs.Name = "lciBtnScrollBaixoObs"
        Me.lciBtnScrollBaixoObs.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 12, 0, 0)
        Me.lciBtnScrollBaixoObs.Size = New System.Drawing.Size(48, 38)
        Me.lciBtnScrollBaixoObs.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnScrollBaixoObs.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnScrollBaixoObs.TextVisible = False
        '
        'lciBtnScrollCimaSubGrupos
        '
        Me.lciBtnScrollCimaSubGrupos.Control = Me.pctBtnScrollCimaSubgrupos
        Me.lciBtnScrollCimaSubGrupos.Location = New System.Drawing.Point(747, 0)
        Me.lciBtnScrollCimaSubGrupos.MaxSize = New System.Drawing.Size(55, 60)
        Me.lciBtnScrollCimaSubGrupos.MinSize = New System.Drawing.Size(55, 60)
        Me.lciBtnScrollCimaSubGrupos.Name = "lciBtnScrollCimaSubGrupos"
        Me.lciBtnScrollCimaSubGrupos.Padding = New DevExpress.XtraLayout.Utils.Padding(-15, 0, 22, 0)
        Me.lciBtnScrollCimaSubGrupos.Size = New System.Drawing.Size(55, 60)
        Me.lciBtnScrollCimaSubGrupos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnScrollCimaSubGrupos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnScrollCimaSubGrupos.TextVisible = False
        Me.lciBtnScrollCimaSubGrupos.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciBtnScrollBaixoSubGrupo
        '
        Me.lciBtnScrollBaixoSubGrupo.Control = Me.pctBtnScrollBaixoSubgrupos
        Me.lciBtnScrollBaixoSubGrupo.Location = New System.Drawing.Point(802, 0)
        Me.lciBtnScrollBaixoSubGrupo.MaxSize = New System.Drawing.Size(54, 60)
        Me.lciBtnScrollBaixoSubGrupo.MinSize = New System.Drawing.Size(54, 60)
        Me.lciBtnScrollBaixoSubGrupo.Name = "lciBtnScrollBaixoSubGrupo"
        Me.lciBtnScrollBaixoSubGrupo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 15, 22, 0)
        Me.lciBtnScrollBaixoSubGrupo.Size = New System.Drawing.Size(98, 60)
        Me.lciBtnScrollBaixoSubGrupo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnScrollBaixoSubGrupo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnScrollBaixoSubGrupo.TextVisible = False
        Me.lciBtnScrollBaixoSubGrupo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(727, 0)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(20, 60)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(20, 60)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(20, 60)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItem5.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciBtnScrollCimaProdutos
        '
        Me.lciBtnScrollCimaProdutos.Control = Me.pctBtnScrollCimaVendidos
        Me.lciBtnScrollCimaProdutos.ControlAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.lciBtnScrollCimaProdutos.FillControlToClientArea = False
        Me.lciBtnScrollCimaProdutos.Location = New System.Drawing.Point(0, 0)
        Me.lciBtnScrollCimaProdutos.MaxSize = New System.Drawing.Size(48, 0)
        Me.lciBtnScrollCimaProdutos.MinSize = New System.Drawing.Size(48, 24)
        Me.lciBtnScrollCimaProdutos.Name = "lciBtnScrollCimaProdutos"
        Me.lciBtnScrollCimaProdutos.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 12)
        Me.lciBtnScrollCimaProdutos.Size = New System.Drawing.Size(52, 324)
        Me.lciBtnScrollCimaProdutos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnScrollCimaProdutos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnScrollCimaProdutos.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.tbMenu
        Me.LayoutControlItem1.Location = New System.Drawing.Point(727, 60)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(169, 0)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(169, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(173, 206)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'lciBtnResumoVendas
        '
        Me.lciBtnResumoVendas.Control = Me.btnResumoVendas
        Me.lciBtnResumoVendas.Location = New System.Drawing.Point(0, 372)
        Me.lciBtnResumoVendas.MaxSize = New System.Drawing.Size(48, 48)
        Me.lciBtnResumoVendas.MinSize = New System.Drawing.Size(48, 48)
        Me.lciBtnResumoVendas.Name = "lciBtnResumoVendas"
        Me.lciBtnResumoVendas.Size = New System.Drawing.Size(52, 48)
        Me.lciBtnResumoVendas.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnResumoVendas.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnResumoVendas.TextVisible = False
        '
        'lciPosicaoMesaCartao
        '
        Me.lciPosicaoMesaCartao.Control = Me.btnPosicaoMesa
        Me.lciPosicaoMesaCartao.Location = New System.Drawing.Point(0, 324)
        Me.lciPosicaoMesaCartao.MaxSize = New System.Drawing.Size(48, 48)
        Me.lciPosicaoMesaCartao.MinSize = New System.Drawing.Size(48, 48)
        Me.lciPosicaoMesaCartao.Name = "lciPosicaoMesaCartao"
        Me.lciPosicaoMesaCartao.Size = New System.Drawing.Size(52, 48)
        Me.lciPosicaoMesaCartao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPosicaoMesaCartao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPosicaoMesaCartao.TextVisible = False
        '
        'btnAlterarQuantidade
        '
        Me.btnAlterarQuantidade.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnAlterarQuantidade.ImageOptions.Image = My.Resources.Resources.AdicionarPadrao32x32
        Me.btnAlterarQuantidade.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.RightCenter
        Me.btnAlterarQuantidade.Location = New System.Drawing.Point(2, 422)
        Me.btnAlterarQuantidade.Name = "btnAlterarQuantidade"
        Me.btnAlterarQuantidade.Size = New System.Drawing.Size(48, 48)
        Me.btnAlterarQuantidade.TabIndex = 40
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnAlterarQuantidade
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 420)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(52, 52)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(52, 52)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(52, 52)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'frm_touch_subgrupos_produtos_obs
        '
        Me.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseForeColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayoutStore = System.Windows.Forms.ImageLayout.None
        Me.BackgroundImageStore = CType(resources.GetObject("$this.BackgroundImageStore"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(900, 650)
        Me.Controls.Add(Me.lcForm)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frm_touch_subgrupos_produtos_obs"
        Me.ShowInTaskbar = False
        Me.Text = "frm_touch_subgrupos_produtos_obs"
        CType(Me.lcForm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcForm.ResumeLayout(False)
        CType(Me.pctBtnScrollCimaVendidos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctBtnScrollBaixoSubgrupos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctBtnScrollCimaSubgrupos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctBtnScrollBaixoObs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctBtnScrollCimaObs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctBtnScrollBaixoProdutos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctBtnScrollCimaProdutos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBtnPesquisa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctBtnScrollBaixoVendidos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciObs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSubGrupos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnNovaObservacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnBaixoProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnZeraObservacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciQtdPadrao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciApaga, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnPizza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spacoQtd1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spacoQtd2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnScroolCima, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnScrollBaixo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnScrollObsCima, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnScrollBaixoObs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnScrollCimaSubGrupos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnScrollBaixoSubGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnScrollCimaProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnResumoVendas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPosicaoMesaCartao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
