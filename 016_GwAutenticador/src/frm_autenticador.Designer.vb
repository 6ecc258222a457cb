Imports DevExpress.XtraEditors.TableLayout

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_autenticador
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
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition2 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition3 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement3 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TableColumnDefinition4 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition5 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition6 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition2 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition3 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableSpan1 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TileViewItemElement4 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement5 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement6 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement7 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement8 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement9 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement10 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_autenticador))
        Me.modulo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.qtd = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.pc = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.nome_maquina = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.ip_cliente = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.datahora = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.versao = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcTitulo = New DevExpress.XtraLayout.LayoutControl()
        Me.btnFechar = New DevExpress.XtraEditors.SimpleButton()
        Me.lblTitulo = New DevExpress.XtraEditors.LabelControl()
        Me.lcgTuitulo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTitulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnFechar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcRodape = New DevExpress.XtraLayout.LayoutControl()
        Me.btnConsultar = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAutenticar = New DevExpress.XtraEditors.SimpleButton()
        Me.lcgRodape = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.espacoEscquerdo = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciBtnAutenticar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciConsultar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.grdcFranquias = New DevExpress.XtraGrid.GridControl()
        Me.grdvFranquias = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlFiliais = New DevExpress.XtraGrid.GridControl()
        Me.grdViewFiliais = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.pcLogo = New DevExpress.XtraEditors.PictureEdit()
        Me.lblDadosEmpresa = New DevExpress.XtraEditors.LabelControl()
        Me.grdControlLicenca = New DevExpress.XtraGrid.GridControl()
        Me.tvLicenca = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.grdControlPcs = New DevExpress.XtraGrid.GridControl()
        Me.tvPcs = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.pcPesquisa = New System.Windows.Forms.Panel()
        Me.txtChave = New DevExpress.XtraEditors.TextEdit()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciPesquisa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDadosEmpresa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcilogo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabControler = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.tabLicenca = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabFilial = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LcgFranquias = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcTitulo.SuspendLayout()
        CType(Me.lcgTuitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcRodape.SuspendLayout()
        CType(Me.lcgRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.espacoEscquerdo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnAutenticar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciConsultar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.grdcFranquias, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvFranquias, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlFiliais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewFiliais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcLogo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlLicenca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tvLicenca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlPcs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tvPcs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcPesquisa.SuspendLayout()
        CType(Me.txtChave.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPesquisa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDadosEmpresa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcilogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabControler, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabLicenca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabFilial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LcgFranquias, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'modulo
        '
        Me.modulo.FieldName = "modulo"
        Me.modulo.Name = "modulo"
        Me.modulo.Visible = True
        Me.modulo.VisibleIndex = 0
        '
        'qtd
        '
        Me.qtd.FieldName = "qtd"
        Me.qtd.Name = "qtd"
        Me.qtd.Visible = True
        Me.qtd.VisibleIndex = 1
        '
        'pc
        '
        Me.pc.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.pc.FieldName = "pc"
        Me.pc.Name = "pc"
        Me.pc.Visible = True
        Me.pc.VisibleIndex = 0
        '
        'nome_maquina
        '
        Me.nome_maquina.FieldName = "nome_maquina"
        Me.nome_maquina.Name = "nome_maquina"
        Me.nome_maquina.Visible = True
        Me.nome_maquina.VisibleIndex = 1
        '
        'ip_cliente
        '
        Me.ip_cliente.FieldName = "ip_cliente"
        Me.ip_cliente.Name = "ip_cliente"
        Me.ip_cliente.Visible = True
        Me.ip_cliente.VisibleIndex = 2
        '
        'datahora
        '
        Me.datahora.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.datahora.FieldName = "datahora"
        Me.datahora.Name = "datahora"
        Me.datahora.Visible = True
        Me.datahora.VisibleIndex = 4
        '
        'versao
        '
        Me.versao.FieldName = "versao"
        Me.versao.Name = "versao"
        Me.versao.Visible = True
        Me.versao.VisibleIndex = 3
        '
        'FormAssistant1
        '
        '
        'lcTitulo
        '
        Me.lcTitulo.AllowCustomization = False
        Me.lcTitulo.BackColor = System.Drawing.Color.White
        Me.lcTitulo.Controls.Add(Me.btnFechar)
        Me.lcTitulo.Controls.Add(Me.lblTitulo)
        Me.lcTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lcTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lcTitulo.Margin = New System.Windows.Forms.Padding(0)
        Me.lcTitulo.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcTitulo.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcTitulo.Name = "lcTitulo"
        Me.lcTitulo.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1055, 0, 650, 400)
        Me.lcTitulo.OptionsFocus.EnableAutoTabOrder = False
        Me.lcTitulo.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcTitulo.Root = Me.lcgTuitulo
        Me.lcTitulo.Size = New System.Drawing.Size(1024, 80)
        Me.lcTitulo.TabIndex = 0
        Me.lcTitulo.Text = "LayoutControl1"
        '
        'btnFechar
        '
        Me.btnFechar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnFechar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFechar.ImageOptions.Image = My.Resources.Resources.fecharForm40x40
        Me.btnFechar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnFechar.ImageOptions.ImageToTextIndent = 7
        Me.btnFechar.Location = New System.Drawing.Point(954, 0)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnFechar.Size = New System.Drawing.Size(70, 80)
        Me.btnFechar.TabIndex = 5
        '
        'lblTitulo
        '
        Me.lblTitulo.Appearance.Font = New System.Drawing.Font("Roboto", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitulo.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblTitulo.Appearance.Options.UseFont = True
        Me.lblTitulo.Appearance.Options.UseForeColor = True
        Me.lblTitulo.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTitulo.ImageOptions.Image = My.Resources.Resources.TituloDesconto
        Me.lblTitulo.Location = New System.Drawing.Point(-4, 0)
        Me.lblTitulo.Margin = New System.Windows.Forms.Padding(0)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(958, 80)
        Me.lblTitulo.TabIndex = 4
        Me.lblTitulo.Text = "   Autenticador"
        '
        'lcgTuitulo
        '
        Me.lcgTuitulo.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgTuitulo.GroupBordersVisible = False
        Me.lcgTuitulo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTitulo, Me.lciBtnFechar})
        Me.lcgTuitulo.Name = "Root"
        Me.lcgTuitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgTuitulo.Size = New System.Drawing.Size(1024, 80)
        Me.lcgTuitulo.TextVisible = False
        '
        'lciTitulo
        '
        Me.lciTitulo.Control = Me.lblTitulo
        Me.lciTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lciTitulo.MinSize = New System.Drawing.Size(70, 17)
        Me.lciTitulo.Name = "lciTitulo"
        Me.lciTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(-4, 0, 0, 0)
        Me.lciTitulo.Size = New System.Drawing.Size(954, 80)
        Me.lciTitulo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTitulo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTitulo.TextVisible = False
        '
        'lciBtnFechar
        '
        Me.lciBtnFechar.Control = Me.btnFechar
        Me.lciBtnFechar.Location = New System.Drawing.Point(954, 0)
        Me.lciBtnFechar.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnFechar.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnFechar.Name = "lciBtnFechar"
        Me.lciBtnFechar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnFechar.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnFechar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnFechar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnFechar.TextVisible = False
        '
        'lcRodape
        '
        Me.lcRodape.AllowCustomization = False
        Me.lcRodape.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lcRodape.Controls.Add(Me.btnConsultar)
        Me.lcRodape.Controls.Add(Me.btnAutenticar)
        Me.lcRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lcRodape.Location = New System.Drawing.Point(0, 688)
        Me.lcRodape.Margin = New System.Windows.Forms.Padding(0)
        Me.lcRodape.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcRodape.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcRodape.Name = "lcRodape"
        Me.lcRodape.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1055, 451, 650, 400)
        Me.lcRodape.OptionsFocus.EnableAutoTabOrder = False
        Me.lcRodape.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcRodape.Root = Me.lcgRodape
        Me.lcRodape.Size = New System.Drawing.Size(1024, 80)
        Me.lcRodape.TabIndex = 1
        Me.lcRodape.Text = "LayoutControl1"
        '
        'btnConsultar
        '
        Me.btnConsultar.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConsultar.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnConsultar.Appearance.Options.UseFont = True
        Me.btnConsultar.Appearance.Options.UseForeColor = True
        Me.btnConsultar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnConsultar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConsultar.ImageOptions.Image = My.Resources.Resources.procuraPadrao32x32
        Me.btnConsultar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnConsultar.ImageOptions.ImageToTextIndent = 7
        Me.btnConsultar.Location = New System.Drawing.Point(449, 0)
        Me.btnConsultar.Name = "btnConsultar"
        Me.btnConsultar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnConsultar.Size = New System.Drawing.Size(70, 80)
        Me.btnConsultar.TabIndex = 5
        Me.btnConsultar.Text = "Consultar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        '
        'btnAutenticar
        '
        Me.btnAutenticar.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAutenticar.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnAutenticar.Appearance.Options.UseFont = True
        Me.btnAutenticar.Appearance.Options.UseForeColor = True
        Me.btnAutenticar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnAutenticar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAutenticar.ImageOptions.Image = My.Resources.Resources.autenticador32x32
        Me.btnAutenticar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnAutenticar.ImageOptions.ImageToTextIndent = 7
        Me.btnAutenticar.Location = New System.Drawing.Point(519, 0)
        Me.btnAutenticar.Name = "btnAutenticar"
        Me.btnAutenticar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnAutenticar.Size = New System.Drawing.Size(70, 80)
        Me.btnAutenticar.TabIndex = 4
        Me.btnAutenticar.Text = "Autenticar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F9)"
        '
        'lcgRodape
        '
        Me.lcgRodape.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgRodape.GroupBordersVisible = False
        Me.lcgRodape.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.espacoEscquerdo, Me.EmptySpaceItem1, Me.lciBtnAutenticar, Me.lciConsultar})
        Me.lcgRodape.Name = "Root"
        Me.lcgRodape.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgRodape.Size = New System.Drawing.Size(1024, 80)
        Me.lcgRodape.TextVisible = False
        '
        'espacoEscquerdo
        '
        Me.espacoEscquerdo.AllowHotTrack = False
        Me.espacoEscquerdo.Location = New System.Drawing.Point(0, 0)
        Me.espacoEscquerdo.MinSize = New System.Drawing.Size(104, 24)
        Me.espacoEscquerdo.Name = "espacoEscquerdo"
        Me.espacoEscquerdo.Size = New System.Drawing.Size(449, 80)
        Me.espacoEscquerdo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.espacoEscquerdo.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(589, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(435, 80)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciBtnAutenticar
        '
        Me.lciBtnAutenticar.Control = Me.btnAutenticar
        Me.lciBtnAutenticar.Location = New System.Drawing.Point(519, 0)
        Me.lciBtnAutenticar.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciBtnAutenticar.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnAutenticar.Name = "lciBtnAutenticar"
        Me.lciBtnAutenticar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnAutenticar.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnAutenticar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnAutenticar.Tag = "btn"
        Me.lciBtnAutenticar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnAutenticar.TextVisible = False
        '
        'lciConsultar
        '
        Me.lciConsultar.Control = Me.btnConsultar
        Me.lciConsultar.Location = New System.Drawing.Point(449, 0)
        Me.lciConsultar.MaxSize = New System.Drawing.Size(70, 80)
        Me.lciConsultar.MinSize = New System.Drawing.Size(70, 80)
        Me.lciConsultar.Name = "lciConsultar"
        Me.lciConsultar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciConsultar.Size = New System.Drawing.Size(70, 80)
        Me.lciConsultar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciConsultar.Tag = "btn"
        Me.lciConsultar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciConsultar.TextVisible = False
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.grdcFranquias)
        Me.lcBase.Controls.Add(Me.grdControlFiliais)
        Me.lcBase.Controls.Add(Me.pcLogo)
        Me.lcBase.Controls.Add(Me.lblDadosEmpresa)
        Me.lcBase.Controls.Add(Me.grdControlLicenca)
        Me.lcBase.Controls.Add(Me.grdControlPcs)
        Me.lcBase.Controls.Add(Me.pcPesquisa)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 80)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(940, 341, 650, 400)
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcgBase
        Me.lcBase.Size = New System.Drawing.Size(1024, 608)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'grdcFranquias
        '
        Me.grdcFranquias.Location = New System.Drawing.Point(24, 119)
        Me.grdcFranquias.MainView = Me.grdvFranquias
        Me.grdcFranquias.Name = "grdcFranquias"
        Me.grdcFranquias.Size = New System.Drawing.Size(562, 465)
        Me.grdcFranquias.TabIndex = 10
        Me.grdcFranquias.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvFranquias})
        '
        'grdvFranquias
        '
        Me.grdvFranquias.GridControl = Me.grdcFranquias
        Me.grdvFranquias.Name = "grdvFranquias"
        '
        'grdControlFiliais
        '
        Me.grdControlFiliais.Location = New System.Drawing.Point(24, 119)
        Me.grdControlFiliais.MainView = Me.grdViewFiliais
        Me.grdControlFiliais.Name = "grdControlFiliais"
        Me.grdControlFiliais.Size = New System.Drawing.Size(562, 465)
        Me.grdControlFiliais.TabIndex = 9
        Me.grdControlFiliais.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewFiliais})
        '
        'grdViewFiliais
        '
        Me.grdViewFiliais.GridControl = Me.grdControlFiliais
        Me.grdViewFiliais.Name = "grdViewFiliais"
        '
        'pcLogo
        '
        Me.pcLogo.EditValue = My.Resources.Resources.logo_gw
        Me.pcLogo.Location = New System.Drawing.Point(602, 82)
        Me.pcLogo.Name = "pcLogo"
        Me.pcLogo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcLogo.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.pcLogo.Size = New System.Drawing.Size(410, 98)
        Me.pcLogo.TabIndex = 8
        '
        'lblDadosEmpresa
        '
        Me.lblDadosEmpresa.Appearance.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDadosEmpresa.Appearance.Options.UseFont = True
        Me.lblDadosEmpresa.Location = New System.Drawing.Point(610, 192)
        Me.lblDadosEmpresa.Name = "lblDadosEmpresa"
        Me.lblDadosEmpresa.Size = New System.Drawing.Size(394, 396)
        Me.lblDadosEmpresa.TabIndex = 7
        '
        'grdControlLicenca
        '
        Me.grdControlLicenca.Location = New System.Drawing.Point(319, 119)
        Me.grdControlLicenca.MainView = Me.tvLicenca
        Me.grdControlLicenca.Name = "grdControlLicenca"
        Me.grdControlLicenca.Size = New System.Drawing.Size(267, 465)
        Me.grdControlLicenca.TabIndex = 6
        Me.grdControlLicenca.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tvLicenca})
        '
        'tvLicenca
        '
        Me.tvLicenca.Appearance.EmptySpace.BackColor = System.Drawing.Color.White
        Me.tvLicenca.Appearance.EmptySpace.Options.UseBackColor = True
        Me.tvLicenca.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.modulo, Me.qtd})
        Me.tvLicenca.GridControl = Me.grdControlLicenca
        Me.tvLicenca.Name = "tvLicenca"
        Me.tvLicenca.OptionsTiles.IndentBetweenGroups = 0
        Me.tvLicenca.OptionsTiles.IndentBetweenItems = 0
        Me.tvLicenca.OptionsTiles.ItemSize = New System.Drawing.Size(344, 50)
        Me.tvLicenca.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.Table
        Me.tvLicenca.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tvLicenca.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        TableColumnDefinition1.Length.Value = 7.0R
        TableColumnDefinition2.Length.Value = 265.0R
        TableColumnDefinition3.Length.Value = 48.0R
        Me.tvLicenca.TileColumns.Add(TableColumnDefinition1)
        Me.tvLicenca.TileColumns.Add(TableColumnDefinition2)
        Me.tvLicenca.TileColumns.Add(TableColumnDefinition3)
        Me.tvLicenca.TileRows.Add(TableRowDefinition1)
        TileViewItemElement1.ImageOptions.Image = My.Resources.Resources.BarraAzul
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement1.Text = "element1"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.TextVisible = False
        TileViewItemElement2.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement2.Appearance.Normal.Options.UseFont = True
        TileViewItemElement2.Column = Me.modulo
        TileViewItemElement2.ColumnIndex = 1
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement2.Text = "modulo"
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement3.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement3.Appearance.Normal.Options.UseFont = True
        TileViewItemElement3.Column = Me.qtd
        TileViewItemElement3.ColumnIndex = 2
        TileViewItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement3.Text = "qtd"
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        Me.tvLicenca.TileTemplate.Add(TileViewItemElement1)
        Me.tvLicenca.TileTemplate.Add(TileViewItemElement2)
        Me.tvLicenca.TileTemplate.Add(TileViewItemElement3)
        '
        'grdControlPcs
        '
        Me.grdControlPcs.Location = New System.Drawing.Point(24, 119)
        Me.grdControlPcs.MainView = Me.tvPcs
        Me.grdControlPcs.Name = "grdControlPcs"
        Me.grdControlPcs.Size = New System.Drawing.Size(291, 465)
        Me.grdControlPcs.TabIndex = 5
        Me.grdControlPcs.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tvPcs})
        '
        'tvPcs
        '
        Me.tvPcs.Appearance.EmptySpace.BackColor = System.Drawing.Color.White
        Me.tvPcs.Appearance.EmptySpace.Options.UseBackColor = True
        Me.tvPcs.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.pc, Me.nome_maquina, Me.ip_cliente, Me.versao, Me.datahora})
        Me.tvPcs.GridControl = Me.grdControlPcs
        Me.tvPcs.Name = "tvPcs"
        Me.tvPcs.OptionsTiles.ColumnCount = 1
        Me.tvPcs.OptionsTiles.IndentBetweenGroups = 0
        Me.tvPcs.OptionsTiles.IndentBetweenItems = 3
        Me.tvPcs.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(0)
        Me.tvPcs.OptionsTiles.ItemSize = New System.Drawing.Size(418, 70)
        Me.tvPcs.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.Table
        Me.tvPcs.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tvPcs.OptionsTiles.Padding = New System.Windows.Forms.Padding(6)
        Me.tvPcs.OptionsTiles.ScrollMode = DevExpress.XtraEditors.TileControlScrollMode.ScrollBar
        TableColumnDefinition4.Length.Value = 10.0R
        TableColumnDefinition5.Length.Value = 94.0R
        TableColumnDefinition6.Length.Value = 314.0R
        Me.tvPcs.TileColumns.Add(TableColumnDefinition4)
        Me.tvPcs.TileColumns.Add(TableColumnDefinition5)
        Me.tvPcs.TileColumns.Add(TableColumnDefinition6)
        Me.tvPcs.TileRows.Add(TableRowDefinition2)
        Me.tvPcs.TileRows.Add(TableRowDefinition3)
        TableSpan1.RowSpan = 2
        Me.tvPcs.TileSpans.Add(TableSpan1)
        TileViewItemElement4.ImageOptions.Image = My.Resources.Resources.BarraAzul
        TileViewItemElement4.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement4.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement4.Text = "element1"
        TileViewItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.TextVisible = False
        TileViewItemElement5.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement5.Appearance.Normal.Options.UseFont = True
        TileViewItemElement5.Column = Me.pc
        TileViewItemElement5.ColumnIndex = 1
        TileViewItemElement5.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement5.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement5.Text = "pc"
        TileViewItemElement5.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileViewItemElement6.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement6.Appearance.Normal.Options.UseFont = True
        TileViewItemElement6.Column = Me.nome_maquina
        TileViewItemElement6.ColumnIndex = 2
        TileViewItemElement6.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement6.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement6.Text = "nome_maquina"
        TileViewItemElement6.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopCenter
        TileViewItemElement7.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement7.Appearance.Normal.Options.UseFont = True
        TileViewItemElement7.Column = Me.ip_cliente
        TileViewItemElement7.ColumnIndex = 2
        TileViewItemElement7.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement7.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement7.Text = "ip_cliente"
        TileViewItemElement7.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileViewItemElement8.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement8.Appearance.Normal.Options.UseFont = True
        TileViewItemElement8.Column = Me.datahora
        TileViewItemElement8.ColumnIndex = 2
        TileViewItemElement8.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement8.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement8.RowIndex = 1
        TileViewItemElement8.Text = "datahora"
        TileViewItemElement8.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement9.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement9.Appearance.Normal.Options.UseFont = True
        TileViewItemElement9.ColumnIndex = 1
        TileViewItemElement9.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement9.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement9.Text = "Nº Pc: "
        TileViewItemElement9.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement10.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement10.Appearance.Normal.Options.UseFont = True
        TileViewItemElement10.Column = Me.versao
        TileViewItemElement10.ColumnIndex = 1
        TileViewItemElement10.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement10.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement10.RowIndex = 1
        TileViewItemElement10.Text = "versao"
        TileViewItemElement10.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        Me.tvPcs.TileTemplate.Add(TileViewItemElement4)
        Me.tvPcs.TileTemplate.Add(TileViewItemElement5)
        Me.tvPcs.TileTemplate.Add(TileViewItemElement6)
        Me.tvPcs.TileTemplate.Add(TileViewItemElement7)
        Me.tvPcs.TileTemplate.Add(TileViewItemElement8)
        Me.tvPcs.TileTemplate.Add(TileViewItemElement9)
        Me.tvPcs.TileTemplate.Add(TileViewItemElement10)
        '
        'pcPesquisa
        '
        Me.pcPesquisa.BackColor = System.Drawing.Color.White
        Me.pcPesquisa.BackgroundImage = My.Resources.Resources.fundoTextBase202
        Me.pcPesquisa.Controls.Add(Me.txtChave)
        Me.pcPesquisa.Location = New System.Drawing.Point(112, 20)
        Me.pcPesquisa.MaximumSize = New System.Drawing.Size(800, 50)
        Me.pcPesquisa.MinimumSize = New System.Drawing.Size(800, 50)
        Me.pcPesquisa.Name = "pcPesquisa"
        Me.pcPesquisa.Size = New System.Drawing.Size(800, 50)
        Me.pcPesquisa.TabIndex = 4
        '
        'txtChave
        '
        Me.txtChave.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtChave.Location = New System.Drawing.Point(3, 6)
        Me.txtChave.Name = "txtChave"
        Me.txtChave.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtChave.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChave.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.txtChave.Properties.Appearance.Options.UseBackColor = True
        Me.txtChave.Properties.Appearance.Options.UseFont = True
        Me.txtChave.Properties.Appearance.Options.UseForeColor = True
        Me.txtChave.Properties.Appearance.Options.UseTextOptions = True
        Me.txtChave.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtChave.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.txtChave.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtChave.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtChave.Properties.NullText = "Informe aqui a Chave da Licença"
        Me.txtChave.Properties.ShowNullValuePromptWhenFocused = True
        Me.txtChave.Size = New System.Drawing.Size(794, 38)
        Me.txtChave.TabIndex = 0
        '
        'lcgBase
        '
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciPesquisa, Me.lciDadosEmpresa, Me.lcilogo, Me.tabControler})
        Me.lcgBase.Name = "Root"
        Me.lcgBase.Size = New System.Drawing.Size(1024, 608)
        Me.lcgBase.TextVisible = False
        '
        'lciPesquisa
        '
        Me.lciPesquisa.Control = Me.pcPesquisa
        Me.lciPesquisa.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lciPesquisa.FillControlToClientArea = False
        Me.lciPesquisa.Location = New System.Drawing.Point(0, 0)
        Me.lciPesquisa.MaxSize = New System.Drawing.Size(0, 70)
        Me.lciPesquisa.MinSize = New System.Drawing.Size(204, 70)
        Me.lciPesquisa.Name = "lciPesquisa"
        Me.lciPesquisa.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciPesquisa.Size = New System.Drawing.Size(1004, 70)
        Me.lciPesquisa.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPesquisa.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPesquisa.TextVisible = False
        '
        'lciDadosEmpresa
        '
        Me.lciDadosEmpresa.Control = Me.lblDadosEmpresa
        Me.lciDadosEmpresa.Location = New System.Drawing.Point(590, 172)
        Me.lciDadosEmpresa.MinSize = New System.Drawing.Size(70, 17)
        Me.lciDadosEmpresa.Name = "lciDadosEmpresa"
        Me.lciDadosEmpresa.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.lciDadosEmpresa.Size = New System.Drawing.Size(414, 416)
        Me.lciDadosEmpresa.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDadosEmpresa.Text = "Dados da Empresa"
        Me.lciDadosEmpresa.TextLocation = DevExpress.Utils.Locations.Right
        Me.lciDadosEmpresa.TextSize = New System.Drawing.Size(0, 0)
        Me.lciDadosEmpresa.TextVisible = False
        '
        'lcilogo
        '
        Me.lcilogo.Control = Me.pcLogo
        Me.lcilogo.Location = New System.Drawing.Point(590, 70)
        Me.lcilogo.MaxSize = New System.Drawing.Size(414, 102)
        Me.lcilogo.MinSize = New System.Drawing.Size(414, 102)
        Me.lcilogo.Name = "lcilogo"
        Me.lcilogo.Size = New System.Drawing.Size(414, 102)
        Me.lcilogo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcilogo.TextSize = New System.Drawing.Size(0, 0)
        Me.lcilogo.TextVisible = False
        '
        'tabControler
        '
        Me.tabControler.AppearanceGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.tabControler.AppearanceGroup.Options.UseBackColor = True
        Me.tabControler.Location = New System.Drawing.Point(0, 70)
        Me.tabControler.Name = "tabControler"
        Me.tabControler.SelectedTabPage = Me.tabLicenca
        Me.tabControler.SelectedTabPageIndex = 0
        Me.tabControler.Size = New System.Drawing.Size(590, 518)
        Me.tabControler.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabLicenca, Me.tabFilial, Me.LcgFranquias})
        Me.tabControler.Text = "Licença"
        '
        'tabLicenca
        '
        Me.tabLicenca.CaptionImageOptions.Image = My.Resources.Resources.chaveColorida16x16
        Me.tabLicenca.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2})
        Me.tabLicenca.Location = New System.Drawing.Point(0, 0)
        Me.tabLicenca.Name = "tabLicenca"
        Me.tabLicenca.Size = New System.Drawing.Size(566, 469)
        Me.tabLicenca.Text = "Licença"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdControlPcs
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(104, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(295, 469)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.grdControlLicenca
        Me.LayoutControlItem2.Location = New System.Drawing.Point(295, 0)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(104, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(271, 469)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'tabFilial
        '
        Me.tabFilial.CaptionImageOptions.Image = My.Resources.Resources.empresas16x16
        Me.tabFilial.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.tabFilial.Location = New System.Drawing.Point(0, 0)
        Me.tabFilial.Name = "tabFilial"
        Me.tabFilial.Size = New System.Drawing.Size(566, 469)
        Me.tabFilial.Text = "Filiais"
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.grdControlFiliais
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(104, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(566, 469)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LcgFranquias
        '
        Me.LcgFranquias.CaptionImageOptions.Image = CType(resources.GetObject("LcgFranquias.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.LcgFranquias.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.LcgFranquias.Location = New System.Drawing.Point(0, 0)
        Me.LcgFranquias.Name = "LcgFranquias"
        Me.LcgFranquias.Size = New System.Drawing.Size(566, 469)
        Me.LcgFranquias.Text = "Franquias"
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.grdcFranquias
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(566, 469)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'frm_autenticador
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.lcRodape)
        Me.Controls.Add(Me.lcTitulo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_autenticador"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Autenticador de Licença Gw"
        CType(Me.lcTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcTitulo.ResumeLayout(False)
        CType(Me.lcgTuitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcRodape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcRodape.ResumeLayout(False)
        CType(Me.lcgRodape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.espacoEscquerdo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnAutenticar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciConsultar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.grdcFranquias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvFranquias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlFiliais, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewFiliais, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcLogo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlLicenca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tvLicenca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlPcs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tvPcs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcPesquisa.ResumeLayout(False)
        CType(Me.txtChave.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPesquisa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDadosEmpresa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcilogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabControler, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabLicenca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabFilial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LcgFranquias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents lcTitulo As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgTuitulo As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lblTitulo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciTitulo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnFechar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnFechar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcRodape As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgRodape As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents espacoEscquerdo As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnAutenticar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnAutenticar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcBase As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgBase As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents pcPesquisa As Panel
    Friend WithEvents lciPesquisa As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtChave As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDadosEmpresa As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grdControlLicenca As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdControlPcs As DevExpress.XtraGrid.GridControl
    Friend WithEvents lciDadosEmpresa As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tvPcs As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents pc As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents nome_maquina As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents ip_cliente As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents versao As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents datahora As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tvLicenca As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents modulo As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents qtd As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents pcLogo As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents lcilogo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tabControler As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents tabLicenca As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tabFilial As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grdControlFiliais As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewFiliais As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnConsultar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciConsultar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdcFranquias As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvFranquias As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LcgFranquias As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
End Class
