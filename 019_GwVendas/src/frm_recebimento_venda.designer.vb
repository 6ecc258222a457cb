Partial Class frm_recebimento_venda
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition2 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition3 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement3 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement4 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_recebimento_venda))
        Me.descricao = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.id = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.ColunaTipoLancamento = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.ColunaMesa = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.ColunaModulo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.descricaoForma = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.valor = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.idForma = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.btnExcluir = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.nome_cliente = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.ColunaTipo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.lblEstacionemto = New DevExpress.XtraEditors.LabelControl()
        Me.btnIdentificacaoCliente = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlPosicao = New System.Windows.Forms.Panel()
        Me.txtPosicaoMesa = New DevExpress.XtraEditors.TextEdit()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.btnProcuraClientePenduraCortesia = New DevExpress.XtraEditors.SimpleButton()
        Me.grdControlFormasPagamento = New DevExpress.XtraGrid.GridControl()
        Me.tvFormasPagamento = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.pnlTxtNome = New System.Windows.Forms.Panel()
        Me.txtNome = New DevExpress.XtraEditors.TextEdit()
        Me.pnlTxtIdentificacao = New System.Windows.Forms.Panel()
        Me.txtIdentificacao = New DevExpress.XtraEditors.TextEdit()
        Me.pnlTxtValor = New System.Windows.Forms.Panel()
        Me.txtValor = New DevExpress.XtraEditors.TextEdit()
        Me.pnlTxtCpf = New System.Windows.Forms.Panel()
        Me.txtCpf = New DevExpress.XtraEditors.TextEdit()
        Me.pnlTxtNumeropessoas = New System.Windows.Forms.Panel()
        Me.txtNumeroPessoas = New DevExpress.XtraEditors.TextEdit()
        Me.pnlTxtNumeroPedido = New System.Windows.Forms.Panel()
        Me.txtNumeroPedido = New DevExpress.XtraEditors.TextEdit()
        Me.pnlTxtCelular = New System.Windows.Forms.Panel()
        Me.txtCelular = New DevExpress.XtraEditors.TextEdit()
        Me.pnlTxtDdd = New System.Windows.Forms.Panel()
        Me.txtDdd = New DevExpress.XtraEditors.TextEdit()
        Me.pnlTxtMesaCartao = New System.Windows.Forms.Panel()
        Me.txtMesa = New DevExpress.XtraEditors.TextEdit()
        Me.grdControlMesas = New DevExpress.XtraGrid.GridControl()
        Me.tlvMesasCartoes = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.btnGravaPenduraCortesia = New DevExpress.XtraEditors.SimpleButton()
        Me.lblLimiteCliente = New DevExpress.XtraEditors.LabelControl()
        Me.lblSaldoCliente = New DevExpress.XtraEditors.LabelControl()
        Me.lblTroco = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotal = New DevExpress.XtraEditors.LabelControl()
        Me.lblServico = New DevExpress.XtraEditors.LabelControl()
        Me.lblAcrescimo = New DevExpress.XtraEditors.LabelControl()
        Me.lblDesconto = New DevExpress.XtraEditors.LabelControl()
        Me.lblSubTotal = New DevExpress.XtraEditors.LabelControl()
        Me.pcTeclado = New DevExpress.XtraEditors.PanelControl()
        Me.grdControlLancadas = New DevExpress.XtraGrid.GridControl()
        Me.tvLancadas = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.lblRecebimento = New DevExpress.XtraEditors.LabelControl()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtVoucherFidelidade = New DevExpress.XtraEditors.TextEdit()
        Me.lcGrpBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciSubTotal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDesconto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciAcrescimo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciServicoTaxa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTotal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciRecebimento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTroco = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciMesa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGridMesas = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNumeroPedido = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCelularBalcao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCpf = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFormasRecebimentoCadastradas = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDddBalcao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciValor = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciSaldoCliente = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLimiteCliente = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTeclado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFormasLancadas = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNomeBalcao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciBtnGravaPenduraCortesia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciIdentificacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciProcuraCliente = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNumeroPessoas = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPosicao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnIdentificacaoCliente = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciVoucherFidelidade = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLabelEstacionamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseRodape = New DevExpress.XtraLayout.LayoutControl()
        Me.btnRecebimentoSemImpressao = New DevExpress.XtraEditors.SimpleButton()
        Me.btnBaixaSemServico = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCalculadora = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCadastroCliente = New DevExpress.XtraEditors.SimpleButton()
        Me.btnContadorMoedas = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDesconto = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRecebimento = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNovaVenda = New DevExpress.XtraEditors.SimpleButton()
        Me.btnReceberFidelidade = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEstacionamento = New DevExpress.XtraEditors.SimpleButton()
        Me.lcBaseGrpRodape = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciBtnNovo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnRecebimento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnDesconto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnContadorMoeda = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnAdicionarCliente = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnCalculadora = New DevExpress.XtraLayout.LayoutControlItem()
        Me.espacoBtnRodapeEsquerdo = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciBtnBaixaSemServico = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciEstacionamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseCabecalho = New DevExpress.XtraLayout.LayoutControl()
        Me.btnFechar = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.lcBaseGrpCabecalho = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnFechar = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        Me.pnlPosicao.SuspendLayout()
        CType(Me.txtPosicaoMesa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlFormasPagamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tvFormasPagamento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTxtNome.SuspendLayout()
        CType(Me.txtNome.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTxtIdentificacao.SuspendLayout()
        CType(Me.txtIdentificacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTxtValor.SuspendLayout()
        CType(Me.txtValor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTxtCpf.SuspendLayout()
        CType(Me.txtCpf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTxtNumeropessoas.SuspendLayout()
        CType(Me.txtNumeroPessoas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTxtNumeroPedido.SuspendLayout()
        CType(Me.txtNumeroPedido.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTxtCelular.SuspendLayout()
        CType(Me.txtCelular.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTxtDdd.SuspendLayout()
        CType(Me.txtDdd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTxtMesaCartao.SuspendLayout()
        CType(Me.txtMesa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlMesas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tlvMesasCartoes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcTeclado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlLancadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tvLancadas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.txtVoucherFidelidade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGrpBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSubTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDesconto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAcrescimo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciServicoTaxa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciRecebimento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTroco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciMesa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGridMesas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNumeroPedido, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCelularBalcao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCpf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFormasRecebimentoCadastradas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDddBalcao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciValor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSaldoCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLimiteCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTeclado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFormasLancadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNomeBalcao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnGravaPenduraCortesia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciIdentificacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciProcuraCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNumeroPessoas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPosicao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnIdentificacaoCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciVoucherFidelidade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLabelEstacionamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseRodape.SuspendLayout()
        CType(Me.lcBaseGrpRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnNovo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnRecebimento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnDesconto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnContadorMoeda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnAdicionarCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnCalculadora, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.espacoBtnRodapeEsquerdo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnBaixaSemServico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciEstacionamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseCabecalho, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseCabecalho.SuspendLayout()
        CType(Me.lcBaseGrpCabecalho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'descricao
        '
        Me.descricao.FieldName = "descricao"
        Me.descricao.Name = "descricao"
        Me.descricao.Visible = True
        Me.descricao.VisibleIndex = 0
        '
        'id
        '
        Me.id.FieldName = "id"
        Me.id.Name = "id"
        Me.id.Visible = True
        Me.id.VisibleIndex = 1
        '
        'ColunaTipoLancamento
        '
        Me.ColunaTipoLancamento.Caption = "Tipo"
        Me.ColunaTipoLancamento.FieldName = "tipo"
        Me.ColunaTipoLancamento.Name = "ColunaTipoLancamento"
        Me.ColunaTipoLancamento.Visible = True
        Me.ColunaTipoLancamento.VisibleIndex = 2
        '
        'ColunaMesa
        '
        Me.ColunaMesa.Caption = "Mesa/Cartão"
        Me.ColunaMesa.FieldName = "mesa"
        Me.ColunaMesa.Name = "ColunaMesa"
        Me.ColunaMesa.Visible = True
        Me.ColunaMesa.VisibleIndex = 0
        '
        'ColunaModulo
        '
        Me.ColunaModulo.Caption = "Modulo"
        Me.ColunaModulo.FieldName = "modulo"
        Me.ColunaModulo.Name = "ColunaModulo"
        Me.ColunaModulo.Visible = True
        Me.ColunaModulo.VisibleIndex = 1
        '
        'descricaoForma
        '
        Me.descricaoForma.FieldName = "descricao"
        Me.descricaoForma.Name = "descricaoForma"
        Me.descricaoForma.Visible = True
        Me.descricaoForma.VisibleIndex = 1
        '
        'valor
        '
        Me.valor.DisplayFormat.FormatString = "{0:c2}"
        Me.valor.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.valor.FieldName = "valor"
        Me.valor.Name = "valor"
        Me.valor.Visible = True
        Me.valor.VisibleIndex = 2
        '
        'idForma
        '
        Me.idForma.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.idForma.FieldName = "id"
        Me.idForma.Name = "idForma"
        Me.idForma.Visible = True
        Me.idForma.VisibleIndex = 0
        '
        'btnExcluir
        '
        Me.btnExcluir.FieldName = "btnExcluir"
        Me.btnExcluir.MinWidth = 10
        Me.btnExcluir.Name = "btnExcluir"
        Me.btnExcluir.Visible = True
        Me.btnExcluir.VisibleIndex = 3
        Me.btnExcluir.Width = 10
        '
        'nome_cliente
        '
        Me.nome_cliente.FieldName = "nome_cliente"
        Me.nome_cliente.Name = "nome_cliente"
        Me.nome_cliente.Visible = True
        Me.nome_cliente.VisibleIndex = 4
        '
        'ColunaTipo
        '
        Me.ColunaTipo.Caption = "Tipo"
        Me.ColunaTipo.FieldName = "tipo"
        Me.ColunaTipo.Name = "ColunaTipo"
        Me.ColunaTipo.Visible = True
        Me.ColunaTipo.VisibleIndex = 5
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.lblEstacionemto)
        Me.lcBase.Controls.Add(Me.btnIdentificacaoCliente)
        Me.lcBase.Controls.Add(Me.pnlPosicao)
        Me.lcBase.Controls.Add(Me.PictureEdit1)
        Me.lcBase.Controls.Add(Me.Label1)
        Me.lcBase.Controls.Add(Me.LabelControl2)
        Me.lcBase.Controls.Add(Me.btnProcuraClientePenduraCortesia)
        Me.lcBase.Controls.Add(Me.grdControlFormasPagamento)
        Me.lcBase.Controls.Add(Me.pnlTxtNome)
        Me.lcBase.Controls.Add(Me.pnlTxtIdentificacao)
        Me.lcBase.Controls.Add(Me.pnlTxtValor)
        Me.lcBase.Controls.Add(Me.pnlTxtCpf)
        Me.lcBase.Controls.Add(Me.pnlTxtNumeropessoas)
        Me.lcBase.Controls.Add(Me.pnlTxtNumeroPedido)
        Me.lcBase.Controls.Add(Me.pnlTxtCelular)
        Me.lcBase.Controls.Add(Me.pnlTxtDdd)
        Me.lcBase.Controls.Add(Me.pnlTxtMesaCartao)
        Me.lcBase.Controls.Add(Me.grdControlMesas)
        Me.lcBase.Controls.Add(Me.btnGravaPenduraCortesia)
        Me.lcBase.Controls.Add(Me.lblLimiteCliente)
        Me.lcBase.Controls.Add(Me.lblSaldoCliente)
        Me.lcBase.Controls.Add(Me.lblTroco)
        Me.lcBase.Controls.Add(Me.lblTotal)
        Me.lcBase.Controls.Add(Me.lblServico)
        Me.lcBase.Controls.Add(Me.lblAcrescimo)
        Me.lcBase.Controls.Add(Me.lblDesconto)
        Me.lcBase.Controls.Add(Me.lblSubTotal)
        Me.lcBase.Controls.Add(Me.pcTeclado)
        Me.lcBase.Controls.Add(Me.grdControlLancadas)
        Me.lcBase.Controls.Add(Me.lblRecebimento)
        Me.lcBase.Controls.Add(Me.Panel1)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 80)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(856, 238, 649, 400))
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcGrpBase
        Me.lcBase.Size = New System.Drawing.Size(1008, 608)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'lblEstacionemto
        '
        Me.lblEstacionemto.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstacionemto.Appearance.Options.UseFont = True
        Me.lblEstacionemto.Appearance.Options.UseTextOptions = True
        Me.lblEstacionemto.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblEstacionemto.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblEstacionemto.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblEstacionemto.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEstacionemto.Location = New System.Drawing.Point(876, 571)
        Me.lblEstacionemto.Name = "lblEstacionemto"
        Me.lblEstacionemto.Padding = New System.Windows.Forms.Padding(0, 0, 15, 0)
        Me.lblEstacionemto.ShowLineShadow = False
        Me.lblEstacionemto.Size = New System.Drawing.Size(115, 27)
        Me.lblEstacionemto.TabIndex = 43
        Me.lblEstacionemto.Text = "0,00"
        '
        'btnIdentificacaoCliente
        '
        Me.btnIdentificacaoCliente.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnIdentificacaoCliente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnIdentificacaoCliente.ImageOptions.Image = My.Resources.Resources.BuscaBtn32x32
        Me.btnIdentificacaoCliente.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnIdentificacaoCliente.Location = New System.Drawing.Point(245, 188)
        Me.btnIdentificacaoCliente.MaximumSize = New System.Drawing.Size(40, 0)
        Me.btnIdentificacaoCliente.MinimumSize = New System.Drawing.Size(40, 0)
        Me.btnIdentificacaoCliente.Name = "btnIdentificacaoCliente"
        Me.btnIdentificacaoCliente.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnIdentificacaoCliente.Size = New System.Drawing.Size(40, 62)
        Me.btnIdentificacaoCliente.TabIndex = 42
        '
        'pnlPosicao
        '
        Me.pnlPosicao.BackColor = System.Drawing.Color.White
        Me.pnlPosicao.Controls.Add(Me.txtPosicaoMesa)
        Me.pnlPosicao.Location = New System.Drawing.Point(205, 39)
        Me.pnlPosicao.MaximumSize = New System.Drawing.Size(0, 50)
        Me.pnlPosicao.MinimumSize = New System.Drawing.Size(0, 50)
        Me.pnlPosicao.Name = "pnlPosicao"
        Me.pnlPosicao.Size = New System.Drawing.Size(67, 50)
        Me.pnlPosicao.TabIndex = 41
        '
        'txtPosicaoMesa
        '
        Me.txtPosicaoMesa.Location = New System.Drawing.Point(5, 7)
        Me.txtPosicaoMesa.MinimumSize = New System.Drawing.Size(0, 35)
        Me.txtPosicaoMesa.Name = "txtPosicaoMesa"
        Me.txtPosicaoMesa.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPosicaoMesa.Properties.Appearance.Options.UseFont = True
        Me.txtPosicaoMesa.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        Me.txtPosicaoMesa.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPosicaoMesa.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtPosicaoMesa.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtPosicaoMesa.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPosicaoMesa.Size = New System.Drawing.Size(57, 36)
        Me.txtPosicaoMesa.TabIndex = 0
        '
        'PictureEdit1
        '
        Me.PictureEdit1.EditValue = My.Resources.Resources.LinhaUltraBoockpng
        Me.PictureEdit1.Location = New System.Drawing.Point(711, 427)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.PictureEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit1.Size = New System.Drawing.Size(280, 20)
        Me.PictureEdit1.TabIndex = 40
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(711, 598)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(280, 9)
        Me.Label1.TabIndex = 38
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.Location = New System.Drawing.Point(300, 710)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(411, 14)
        Me.LabelControl2.TabIndex = 37
        '
        'btnProcuraClientePenduraCortesia
        '
        Me.btnProcuraClientePenduraCortesia.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnProcuraClientePenduraCortesia.ImageOptions.Image = My.Resources.Resources.BuscaBtn32x32
        Me.btnProcuraClientePenduraCortesia.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnProcuraClientePenduraCortesia.Location = New System.Drawing.Point(956, 83)
        Me.btnProcuraClientePenduraCortesia.MaximumSize = New System.Drawing.Size(40, 0)
        Me.btnProcuraClientePenduraCortesia.MinimumSize = New System.Drawing.Size(40, 0)
        Me.btnProcuraClientePenduraCortesia.Name = "btnProcuraClientePenduraCortesia"
        Me.btnProcuraClientePenduraCortesia.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnProcuraClientePenduraCortesia.Size = New System.Drawing.Size(40, 36)
        Me.btnProcuraClientePenduraCortesia.TabIndex = 21
        '
        'grdControlFormasPagamento
        '
        Me.grdControlFormasPagamento.Location = New System.Drawing.Point(300, 15)
        Me.grdControlFormasPagamento.MainView = Me.tvFormasPagamento
        Me.grdControlFormasPagamento.Name = "grdControlFormasPagamento"
        Me.grdControlFormasPagamento.Size = New System.Drawing.Size(411, 695)
        Me.grdControlFormasPagamento.TabIndex = 7
        Me.grdControlFormasPagamento.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tvFormasPagamento})
        '
        'tvFormasPagamento
        '
        Me.tvFormasPagamento.Appearance.EmptySpace.BackColor = System.Drawing.Color.White
        Me.tvFormasPagamento.Appearance.EmptySpace.Options.UseBackColor = True
        Me.tvFormasPagamento.Appearance.ItemFocused.BackColor = System.Drawing.Color.White
        Me.tvFormasPagamento.Appearance.ItemFocused.Options.UseBackColor = True
        Me.tvFormasPagamento.Appearance.ItemPressed.BackColor = System.Drawing.Color.Black
        Me.tvFormasPagamento.Appearance.ItemPressed.ForeColor = System.Drawing.Color.White
        Me.tvFormasPagamento.Appearance.ItemPressed.Options.UseBackColor = True
        Me.tvFormasPagamento.Appearance.ItemPressed.Options.UseForeColor = True
        Me.tvFormasPagamento.Appearance.ItemSelected.BackColor = System.Drawing.Color.Black
        Me.tvFormasPagamento.Appearance.ItemSelected.ForeColor = System.Drawing.Color.White
        Me.tvFormasPagamento.Appearance.ItemSelected.Options.UseBackColor = True
        Me.tvFormasPagamento.Appearance.ItemSelected.Options.UseForeColor = True
        Me.tvFormasPagamento.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.tvFormasPagamento.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.descricao, Me.id, Me.ColunaTipoLancamento})
        Me.tvFormasPagamento.FocusBorderColor = System.Drawing.Color.Transparent
        Me.tvFormasPagamento.GridControl = Me.grdControlFormasPagamento
        Me.tvFormasPagamento.Name = "tvFormasPagamento"
        Me.tvFormasPagamento.OptionsList.DrawItemSeparators = DevExpress.XtraGrid.Views.Tile.DrawItemSeparatorsMode.Horizontal
        Me.tvFormasPagamento.OptionsTiles.AllowItemHover = True
        Me.tvFormasPagamento.OptionsTiles.GroupTextPadding = New System.Windows.Forms.Padding(0, 8, 12, 8)
        Me.tvFormasPagamento.OptionsTiles.HighlightFocusedTileOnGridLoad = True
        Me.tvFormasPagamento.OptionsTiles.IndentBetweenGroups = 0
        Me.tvFormasPagamento.OptionsTiles.IndentBetweenItems = 0
        Me.tvFormasPagamento.OptionsTiles.ItemBorderVisibility = DevExpress.XtraEditors.TileItemBorderVisibility.Always
        Me.tvFormasPagamento.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(0)
        Me.tvFormasPagamento.OptionsTiles.ItemSize = New System.Drawing.Size(280, 50)
        Me.tvFormasPagamento.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.List
        Me.tvFormasPagamento.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tvFormasPagamento.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        Me.tvFormasPagamento.OptionsTiles.RowCount = 0
        Me.tvFormasPagamento.OptionsTiles.ScrollMode = DevExpress.XtraEditors.TileControlScrollMode.ScrollBar
        Me.tvFormasPagamento.OptionsTiles.VerticalContentAlignment = DevExpress.Utils.VertAlignment.Top
        TableColumnDefinition1.Length.Value = 5.0R
        TableColumnDefinition2.Length.Value = 195.0R
        TableColumnDefinition3.Length.Value = 80.0R
        Me.tvFormasPagamento.TileColumns.Add(TableColumnDefinition1)
        Me.tvFormasPagamento.TileColumns.Add(TableColumnDefinition2)
        Me.tvFormasPagamento.TileColumns.Add(TableColumnDefinition3)
        Me.tvFormasPagamento.TileRows.Add(TableRowDefinition1)
        TileViewItemElement1.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement1.Appearance.Normal.Options.UseFont = True
        TileViewItemElement1.Column = Me.descricao
        TileViewItemElement1.ColumnIndex = 1
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.[Stretch]
        TileViewItemElement1.ImageOptions.ImageToTextIndent = 0
        TileViewItemElement1.Text = "descricao"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement1.TextLocation = New System.Drawing.Point(15, 0)
        TileViewItemElement2.Column = Me.id
        TileViewItemElement2.ColumnIndex = 1
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement2.Text = "id"
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.TextVisible = False
        TileViewItemElement3.ImageOptions.Image = My.Resources.Resources.BarraAzul
        TileViewItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.[Stretch]
        TileViewItemElement3.MaxWidth = 2
        TileViewItemElement3.Text = "btnExcluir"
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.Width = 2
        TileViewItemElement4.Appearance.Normal.Font = New System.Drawing.Font("Roboto", 9.0!)
        TileViewItemElement4.Appearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        TileViewItemElement4.Appearance.Normal.Options.UseFont = True
        TileViewItemElement4.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement4.Column = Me.ColunaTipoLancamento
        TileViewItemElement4.ColumnIndex = 2
        TileViewItemElement4.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement4.Text = "ColunaTipoLancamento"
        TileViewItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileViewItemElement4.TextLocation = New System.Drawing.Point(-10, 0)
        Me.tvFormasPagamento.TileTemplate.Add(TileViewItemElement1)
        Me.tvFormasPagamento.TileTemplate.Add(TileViewItemElement2)
        Me.tvFormasPagamento.TileTemplate.Add(TileViewItemElement3)
        Me.tvFormasPagamento.TileTemplate.Add(TileViewItemElement4)
        '
        'pnlTxtNome
        '
        Me.pnlTxtNome.BackColor = System.Drawing.Color.White
        Me.pnlTxtNome.BackgroundImage = CType(resources.GetObject("pnlTxtNome.BackgroundImage"), System.Drawing.Image)
        Me.pnlTxtNome.Controls.Add(Me.txtNome)
        Me.pnlTxtNome.Location = New System.Drawing.Point(30, 197)
        Me.pnlTxtNome.MaximumSize = New System.Drawing.Size(200, 50)
        Me.pnlTxtNome.MinimumSize = New System.Drawing.Size(200, 50)
        Me.pnlTxtNome.Name = "pnlTxtNome"
        Me.pnlTxtNome.Size = New System.Drawing.Size(200, 50)
        Me.pnlTxtNome.TabIndex = 36
        '
        'txtNome
        '
        Me.txtNome.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNome.Location = New System.Drawing.Point(4, 7)
        Me.txtNome.MinimumSize = New System.Drawing.Size(0, 35)
        Me.txtNome.Name = "txtNome"
        Me.txtNome.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome.Properties.Appearance.Options.UseFont = True
        Me.txtNome.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        Me.txtNome.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNome.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNome.Properties.MaxLength = 99
        Me.txtNome.Size = New System.Drawing.Size(191, 36)
        Me.txtNome.TabIndex = 2
        '
        'pnlTxtIdentificacao
        '
        Me.pnlTxtIdentificacao.BackColor = System.Drawing.Color.White
        Me.pnlTxtIdentificacao.BackgroundImage = My.Resources.Resources.fundoTextBase202
        Me.pnlTxtIdentificacao.Controls.Add(Me.txtIdentificacao)
        Me.pnlTxtIdentificacao.Location = New System.Drawing.Point(834, 39)
        Me.pnlTxtIdentificacao.MaximumSize = New System.Drawing.Size(200, 30)
        Me.pnlTxtIdentificacao.MinimumSize = New System.Drawing.Size(0, 50)
        Me.pnlTxtIdentificacao.Name = "pnlTxtIdentificacao"
        Me.pnlTxtIdentificacao.Size = New System.Drawing.Size(117, 50)
        Me.pnlTxtIdentificacao.TabIndex = 35
        '
        'txtIdentificacao
        '
        Me.txtIdentificacao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIdentificacao.EditValue = ""
        Me.txtIdentificacao.Location = New System.Drawing.Point(6, 8)
        Me.txtIdentificacao.MinimumSize = New System.Drawing.Size(0, 24)
        Me.txtIdentificacao.Name = "txtIdentificacao"
        Me.txtIdentificacao.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIdentificacao.Properties.Appearance.Options.UseFont = True
        Me.txtIdentificacao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        Me.txtIdentificacao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtIdentificacao.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtIdentificacao.Size = New System.Drawing.Size(104, 36)
        Me.txtIdentificacao.TabIndex = 9
        '
        'pnlTxtValor
        '
        Me.pnlTxtValor.BackColor = System.Drawing.Color.White
        Me.pnlTxtValor.BackgroundImage = My.Resources.Resources.fundoTextBase202
        Me.pnlTxtValor.Controls.Add(Me.txtValor)
        Me.pnlTxtValor.Location = New System.Drawing.Point(741, 39)
        Me.pnlTxtValor.MaximumSize = New System.Drawing.Size(300, 50)
        Me.pnlTxtValor.MinimumSize = New System.Drawing.Size(0, 50)
        Me.pnlTxtValor.Name = "pnlTxtValor"
        Me.pnlTxtValor.Size = New System.Drawing.Size(83, 50)
        Me.pnlTxtValor.TabIndex = 34
        '
        'txtValor
        '
        Me.txtValor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtValor.Location = New System.Drawing.Point(6, 8)
        Me.txtValor.MinimumSize = New System.Drawing.Size(0, 24)
        Me.txtValor.Name = "txtValor"
        Me.txtValor.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor.Properties.Appearance.Options.UseFont = True
        Me.txtValor.Properties.Appearance.Options.UseTextOptions = True
        Me.txtValor.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtValor.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        Me.txtValor.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtValor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtValor.Size = New System.Drawing.Size(70, 36)
        Me.txtValor.TabIndex = 8
        '
        'pnlTxtCpf
        '
        Me.pnlTxtCpf.BackColor = System.Drawing.Color.White
        Me.pnlTxtCpf.BackgroundImage = CType(resources.GetObject("pnlTxtCpf.BackgroundImage"), System.Drawing.Image)
        Me.pnlTxtCpf.Controls.Add(Me.txtCpf)
        Me.pnlTxtCpf.Location = New System.Drawing.Point(30, 118)
        Me.pnlTxtCpf.MaximumSize = New System.Drawing.Size(200, 50)
        Me.pnlTxtCpf.MinimumSize = New System.Drawing.Size(240, 50)
        Me.pnlTxtCpf.Name = "pnlTxtCpf"
        Me.pnlTxtCpf.Size = New System.Drawing.Size(240, 50)
        Me.pnlTxtCpf.TabIndex = 33
        '
        'txtCpf
        '
        Me.txtCpf.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCpf.Location = New System.Drawing.Point(6, 7)
        Me.txtCpf.MinimumSize = New System.Drawing.Size(0, 35)
        Me.txtCpf.Name = "txtCpf"
        Me.txtCpf.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCpf.Properties.Appearance.Options.UseFont = True
        Me.txtCpf.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        Me.txtCpf.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCpf.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCpf.Size = New System.Drawing.Size(227, 36)
        Me.txtCpf.TabIndex = 1
        '
        'pnlTxtNumeropessoas
        '
        Me.pnlTxtNumeropessoas.BackColor = System.Drawing.Color.White
        Me.pnlTxtNumeropessoas.BackgroundImage = CType(resources.GetObject("pnlTxtNumeropessoas.BackgroundImage"), System.Drawing.Image)
        Me.pnlTxtNumeropessoas.Controls.Add(Me.txtNumeroPessoas)
        Me.pnlTxtNumeropessoas.Location = New System.Drawing.Point(30, 434)
        Me.pnlTxtNumeropessoas.MaximumSize = New System.Drawing.Size(150, 50)
        Me.pnlTxtNumeropessoas.MinimumSize = New System.Drawing.Size(240, 50)
        Me.pnlTxtNumeropessoas.Name = "pnlTxtNumeropessoas"
        Me.pnlTxtNumeropessoas.Size = New System.Drawing.Size(240, 50)
        Me.pnlTxtNumeropessoas.TabIndex = 32
        '
        'txtNumeroPessoas
        '
        Me.txtNumeroPessoas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNumeroPessoas.Location = New System.Drawing.Point(5, 7)
        Me.txtNumeroPessoas.MinimumSize = New System.Drawing.Size(0, 35)
        Me.txtNumeroPessoas.Name = "txtNumeroPessoas"
        Me.txtNumeroPessoas.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroPessoas.Properties.Appearance.Options.UseFont = True
        Me.txtNumeroPessoas.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        Me.txtNumeroPessoas.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNumeroPessoas.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNumeroPessoas.Size = New System.Drawing.Size(230, 36)
        Me.txtNumeroPessoas.TabIndex = 6
        '
        'pnlTxtNumeroPedido
        '
        Me.pnlTxtNumeroPedido.BackColor = System.Drawing.Color.White
        Me.pnlTxtNumeroPedido.BackgroundImage = CType(resources.GetObject("pnlTxtNumeroPedido.BackgroundImage"), System.Drawing.Image)
        Me.pnlTxtNumeroPedido.Controls.Add(Me.txtNumeroPedido)
        Me.pnlTxtNumeroPedido.Location = New System.Drawing.Point(30, 276)
        Me.pnlTxtNumeroPedido.MaximumSize = New System.Drawing.Size(150, 50)
        Me.pnlTxtNumeroPedido.MinimumSize = New System.Drawing.Size(240, 50)
        Me.pnlTxtNumeroPedido.Name = "pnlTxtNumeroPedido"
        Me.pnlTxtNumeroPedido.Size = New System.Drawing.Size(240, 50)
        Me.pnlTxtNumeroPedido.TabIndex = 31
        '
        'txtNumeroPedido
        '
        Me.txtNumeroPedido.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNumeroPedido.Location = New System.Drawing.Point(5, 7)
        Me.txtNumeroPedido.MinimumSize = New System.Drawing.Size(0, 35)
        Me.txtNumeroPedido.Name = "txtNumeroPedido"
        Me.txtNumeroPedido.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroPedido.Properties.Appearance.Options.UseFont = True
        Me.txtNumeroPedido.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        Me.txtNumeroPedido.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNumeroPedido.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNumeroPedido.Size = New System.Drawing.Size(229, 36)
        Me.txtNumeroPedido.TabIndex = 3
        '
        'pnlTxtCelular
        '
        Me.pnlTxtCelular.BackColor = System.Drawing.Color.White
        Me.pnlTxtCelular.BackgroundImage = CType(resources.GetObject("pnlTxtCelular.BackgroundImage"), System.Drawing.Image)
        Me.pnlTxtCelular.Controls.Add(Me.txtCelular)
        Me.pnlTxtCelular.Location = New System.Drawing.Point(105, 355)
        Me.pnlTxtCelular.MaximumSize = New System.Drawing.Size(162, 50)
        Me.pnlTxtCelular.MinimumSize = New System.Drawing.Size(162, 50)
        Me.pnlTxtCelular.Name = "pnlTxtCelular"
        Me.pnlTxtCelular.Size = New System.Drawing.Size(162, 50)
        Me.pnlTxtCelular.TabIndex = 30
        '
        'txtCelular
        '
        Me.txtCelular.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCelular.EditValue = ""
        Me.txtCelular.Location = New System.Drawing.Point(6, 7)
        Me.txtCelular.MinimumSize = New System.Drawing.Size(0, 35)
        Me.txtCelular.Name = "txtCelular"
        Me.txtCelular.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCelular.Properties.Appearance.Options.UseFont = True
        Me.txtCelular.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Yellow
        Me.txtCelular.Properties.AppearanceFocused.Options.UseBackColor = True
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
End Class
