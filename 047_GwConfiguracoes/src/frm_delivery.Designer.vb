Partial Class frm_delivery
    Inherits System.Windows.Forms.Form

    'OBSERVAÇÃO: O procedimento a seguir é exigido pelo Windows Form Designer
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_delivery))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.cboLayoutListagemPedidos = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkPrecoZeroExpedicao = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNaoControlarAreaAtendimento = New DevExpress.XtraEditors.CheckEdit()
        Me.cboColunas = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboEtiquetaVias = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboEtiquetaImpressora = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboEtiquetaModelo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkEtiqueta = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNaoDespacharMktPlace = New DevExpress.XtraEditors.CheckEdit()
        Me.btnProvedor = New DevExpress.XtraEditors.SimpleButton()
        Me.chkTaxaCupomFiscalAcrescimo = New DevExpress.XtraEditors.CheckEdit()
        Me.cboLayoutExpedicao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboLayoutPedido = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbTipoComunicacaoExpedicao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbEspacamentoExpedicao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkAtivarImpressoraCopiaExpedicao = New DevExpress.XtraEditors.CheckEdit()
        Me.cmbBipImpressoraExpedicao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbEnderecoIpImpressoraExpedicao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbModeloImpressoraExpedicao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkManterTabelaSelecionada = New DevExpress.XtraEditors.CheckEdit()
        Me.chkTrabalharTabelaPreco = New DevExpress.XtraEditors.CheckEdit()
        Me.chkImprimirExpedicaoNaFinalizacao = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNaoImprimirExpedicaoNaExpedicao = New DevExpress.XtraEditors.CheckEdit()
        Me.chkImprimirExpedicaoNaBaixa = New DevExpress.XtraEditors.CheckEdit()
        Me.chkImprimirComprovanteMotoboy = New DevExpress.XtraEditors.CheckEdit()
        Me.txtTempoEntrega = New DevExpress.XtraEditors.TextEdit()
        Me.chkNaoExibirObs = New DevExpress.XtraEditors.CheckEdit()
        Me.chkCobrarPizzaPelaMaior = New DevExpress.XtraEditors.CheckEdit()
        Me.txtValorTaxa = New DevExpress.XtraEditors.TextEdit()
        Me.cmbOpcaoTaxa = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtTempoLimiteAviso = New DevExpress.XtraEditors.TextEdit()
        Me.cmbViasImpressoraExpedicao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbModeloImpressoraCopia = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbViasImpressoraCopia = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbEnderecoIpImpressoraCopia = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbBipImpressoraCopia = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbEspacamentoCopia = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbTipoComunicacaoCopia = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnTestImpressoraExpedicao = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTestImpressoraCopia = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSalvar = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciLayoutPedido2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.TabbedControlGroup4 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup7 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblIpExpedicao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblIpCopia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem31 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciEtiquetadora = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup8 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciEtiquetaModelo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciEtiquetaImpressora = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciEtiquetaVias = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPedidoLayout = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLayoutExpedicao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkNaoDespacharMktpPace = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNaoControlaArea = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem33 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup2 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup3 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.cboLayoutListagemPedidos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrecoZeroExpedicao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNaoControlarAreaAtendimento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboColunas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEtiquetaVias.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEtiquetaImpressora.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEtiquetaModelo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEtiqueta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNaoDespacharMktPlace.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTaxaCupomFiscalAcrescimo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboLayoutExpedicao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboLayoutPedido.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTipoComunicacaoExpedicao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbEspacamentoExpedicao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAtivarImpressoraCopiaExpedicao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBipImpressoraExpedicao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbEnderecoIpImpressoraExpedicao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbModeloImpressoraExpedicao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkManterTabelaSelecionada.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTrabalharTabelaPreco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImprimirExpedicaoNaFinalizacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNaoImprimirExpedicaoNaExpedicao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImprimirExpedicaoNaBaixa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImprimirComprovanteMotoboy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTempoEntrega.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNaoExibirObs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCobrarPizzaPelaMaior.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtValorTaxa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbOpcaoTaxa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTempoLimiteAviso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbViasImpressoraExpedicao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbModeloImpressoraCopia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbViasImpressoraCopia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbEnderecoIpImpressoraCopia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBipImpressoraCopia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbEspacamentoCopia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTipoComunicacaoCopia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLayoutPedido2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblIpExpedicao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblIpCopia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciEtiquetadora, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciEtiquetaModelo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciEtiquetaImpressora, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciEtiquetaVias, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPedidoLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLayoutExpedicao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkNaoDespacharMktpPace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNaoControlaArea, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomization = False
        Me.LayoutControl1.BackColor = System.Drawing.SystemColors.Control
        Me.LayoutControl1.Controls.Add(Me.cboLayoutListagemPedidos)
        Me.LayoutControl1.Controls.Add(Me.chkPrecoZeroExpedicao)
        Me.LayoutControl1.Controls.Add(Me.chkNaoControlarAreaAtendimento)
        Me.LayoutControl1.Controls.Add(Me.cboColunas)
        Me.LayoutControl1.Controls.Add(Me.cboEtiquetaVias)
        Me.LayoutControl1.Controls.Add(Me.cboEtiquetaImpressora)
        Me.LayoutControl1.Controls.Add(Me.cboEtiquetaModelo)
        Me.LayoutControl1.Controls.Add(Me.chkEtiqueta)
        Me.LayoutControl1.Controls.Add(Me.chkNaoDespacharMktPlace)
        Me.LayoutControl1.Controls.Add(Me.btnProvedor)
        Me.LayoutControl1.Controls.Add(Me.chkTaxaCupomFiscalAcrescimo)
        Me.LayoutControl1.Controls.Add(Me.cboLayoutExpedicao)
        Me.LayoutControl1.Controls.Add(Me.cboLayoutPedido)
        Me.LayoutControl1.Controls.Add(Me.cmbTipoComunicacaoExpedicao)
        Me.LayoutControl1.Controls.Add(Me.cmbEspacamentoExpedicao)
        Me.LayoutControl1.Controls.Add(Me.chkAtivarImpressoraCopiaExpedicao)
        Me.LayoutControl1.Controls.Add(Me.cmbBipImpressoraExpedicao)
        Me.LayoutControl1.Controls.Add(Me.cmbEnderecoIpImpressoraExpedicao)
        Me.LayoutControl1.Controls.Add(Me.cmbModeloImpressoraExpedicao)
        Me.LayoutControl1.Controls.Add(Me.chkManterTabelaSelecionada)
        Me.LayoutControl1.Controls.Add(Me.chkTrabalharTabelaPreco)
        Me.LayoutControl1.Controls.Add(Me.chkImprimirExpedicaoNaFinalizacao)
        Me.LayoutControl1.Controls.Add(Me.chkNaoImprimirExpedicaoNaExpedicao)
        Me.LayoutControl1.Controls.Add(Me.chkImprimirExpedicaoNaBaixa)
        Me.LayoutControl1.Controls.Add(Me.chkImprimirComprovanteMotoboy)
        Me.LayoutControl1.Controls.Add(Me.txtTempoEntrega)
        Me.LayoutControl1.Controls.Add(Me.chkNaoExibirObs)
        Me.LayoutControl1.Controls.Add(Me.chkCobrarPizzaPelaMaior)
        Me.LayoutControl1.Controls.Add(Me.txtValorTaxa)
        Me.LayoutControl1.Controls.Add(Me.cmbOpcaoTaxa)
        Me.LayoutControl1.Controls.Add(Me.txtTempoLimiteAviso)
        Me.LayoutControl1.Controls.Add(Me.cmbViasImpressoraExpedicao)
        Me.LayoutControl1.Controls.Add(Me.cmbModeloImpressoraCopia)
        Me.LayoutControl1.Controls.Add(Me.cmbViasImpressoraCopia)
        Me.LayoutControl1.Controls.Add(Me.cmbEnderecoIpImpressoraCopia)
        Me.LayoutControl1.Controls.Add(Me.cmbBipImpressoraCopia)
        Me.LayoutControl1.Controls.Add(Me.cmbEspacamentoCopia)
        Me.LayoutControl1.Controls.Add(Me.LabelControl2)
        Me.LayoutControl1.Controls.Add(Me.LabelControl1)
        Me.LayoutControl1.Controls.Add(Me.cmbTipoComunicacaoCopia)
        Me.LayoutControl1.Controls.Add(Me.btnTestImpressoraExpedicao)
        Me.LayoutControl1.Controls.Add(Me.btnTestImpressoraCopia)
        Me.LayoutControl1.Controls.Add(Me.btnSalvar)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(391, 97, 650, 400)
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl1.Padding = New System.Windows.Forms.Padding(5)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1024, 700)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'cboLayoutListagemPedidos
        '
        Me.cboLayoutListagemPedidos.Location = New System.Drawing.Point(197, 241)
        Me.cboLayoutListagemPedidos.Name = "cboLayoutListagemPedidos"
        Me.cboLayoutListagemPedidos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboLayoutListagemPedidos.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboLayoutListagemPedidos.Size = New System.Drawing.Size(150, 20)
        Me.cboLayoutListagemPedidos.TabIndex = 240
        '
        'chkPrecoZeroExpedicao
        '
        Me.chkPrecoZeroExpedicao.Location = New System.Drawing.Point(42, 882)
        Me.chkPrecoZeroExpedicao.Name = "chkPrecoZeroExpedicao"
        Me.chkPrecoZeroExpedicao.Properties.Caption = "Não Imprimir Produto com Preço Zero na Expedição"
        Me.chkPrecoZeroExpedicao.Size = New System.Drawing.Size(923, 19)
        Me.chkPrecoZeroExpedicao.TabIndex = 239
        '
        'chkNaoControlarAreaAtendimento
        '
        Me.chkNaoControlarAreaAtendimento.Location = New System.Drawing.Point(42, 265)
        Me.chkNaoControlarAreaAtendimento.Name = "chkNaoControlarAreaAtendimento"
        Me.chkNaoControlarAreaAtendimento.Properties.Caption = "Não Controlar Area de Atendimento (PDV)"
        Me.chkNaoControlarAreaAtendimento.Size = New System.Drawing.Size(923, 19)
        Me.chkNaoControlarAreaAtendimento.TabIndex = 238
        '
        'cboColunas
        '
        Me.cboColunas.Location = New System.Drawing.Point(786, 384)
        Me.cboColunas.Name = "cboColunas"
        Me.cboColunas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboColunas.Size = New System.Drawing.Size(60, 20)
        Me.cboColunas.TabIndex = 237
        '
        'cboEtiquetaVias
        '
        Me.cboEtiquetaVias.Location = New System.Drawing.Point(467, 621)
        Me.cboEtiquetaVias.Name = "cboEtiquetaVias"
        Me.cboEtiquetaVias.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboEtiquetaVias.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboEtiquetaVias.Size = New System.Drawing.Size(50, 20)
        Me.cboEtiquetaVias.TabIndex = 236
        '
        'cboEtiquetaImpressora
        '
        Me.cboEtiquetaImpressora.Location = New System.Drawing.Point(272, 621)
        Me.cboEtiquetaImpressora.Name = "cboEtiquetaImpressora"
        Me.cboEtiquetaImpressora.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboEtiquetaImpressora.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboEtiquetaImpressora.Size = New System.Drawing.Size(191, 20)
        Me.cboEtiquetaImpressora.TabIndex = 235
        '
        'cboEtiquetaModelo
        '
        Me.cboEtiquetaModelo.Location = New System.Drawing.Point(77, 621)
        Me.cboEtiquetaModelo.Name = "cboEtiquetaModelo"
        Me.cboEtiquetaModelo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboEtiquetaModelo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboEtiquetaModelo.Size = New System.Drawing.Size(191, 20)
        Me.cboEtiquetaModelo.TabIndex = 234
        '
        'chkEtiqueta
        '
        Me.chkEtiqueta.Location = New System.Drawing.Point(54, 546)
        Me.chkEtiqueta.Name = "chkEtiqueta"
        Me.chkEtiqueta.Properties.Caption = "Ativar Impressão de Etiqueta na Expedição"
        Me.chkEtiqueta.Size = New System.Drawing.Size(899, 19)
        Me.chkEtiqueta.TabIndex = 233
        '
        'chkNaoDespacharMktPlace
        '
        Me.chkNaoDespacharMktPlace.Location = New System.Drawing.Point(42, 859)
        Me.chkNaoDespacharMktPlace.Name = "chkNaoDespacharMktPlace"
        Me.chkNaoDespacharMktPlace.Properties.Caption = "Não despachar pedido no Marketplace quando efetuar expedição"
        Me.chkNaoDespacharMktPlace.Size = New System.Drawing.Size(923, 19)
        Me.chkNaoDespacharMktPlace.TabIndex = 232
        '
        'btnProvedor
        '
        Me.btnProvedor.ImageOptions.Image = CType(resources.GetObject("btnProvedor.ImageOptions.Image"), System.Drawing.Image)
        Me.btnProvedor.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnProvedor.Location = New System.Drawing.Point(661, 22)
        Me.btnProvedor.LookAndFeel.SkinName = "McSkin"
        Me.btnProvedor.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnProvedor.MaximumSize = New System.Drawing.Size(0, 40)
        Me.btnProvedor.MinimumSize = New System.Drawing.Size(0, 40)
        Me.btnProvedor.Name = "btnProvedor"
        Me.btnProvedor.Size = New System.Drawing.Size(150, 40)
        Me.btnProvedor.TabIndex = 231
        Me.btnProvedor.Text = "Provedor"
        '
        'chkTaxaCupomFiscalAcrescimo
        '
        Me.chkTaxaCupomFiscalAcrescimo.Location = New System.Drawing.Point(261, 121)
        Me.chkTaxaCupomFiscalAcrescimo.Name = "chkTaxaCupomFiscalAcrescimo"
        Me.chkTaxaCupomFiscalAcrescimo.Properties.Caption = "Emitir Taxa no Cupom Fiscal como Acréscimo"
        Me.chkTaxaCupomFiscalAcrescimo.Size = New System.Drawing.Size(343, 19)
        Me.chkTaxaCupomFiscalAcrescimo.TabIndex = 230
        '
        'cboLayoutExpedicao
        '
        Me.cboLayoutExpedicao.Location = New System.Drawing.Point(195, 217)
        Me.cboLayoutExpedicao.Name = "cboLayoutExpedicao"
        Me.cboLayoutExpedicao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLayoutExpedicao.Properties.Appearance.Options.UseFont = True
        Me.cboLayoutExpedicao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboLayoutExpedicao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboLayoutExpedicao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboLayoutExpedicao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboLayoutExpedicao.Size = New System.Drawing.Size(150, 20)
        Me.cboLayoutExpedicao.TabIndex = 229
        '
        'cboLayoutPedido
        '
        Me.cboLayoutPedido.Location = New System.Drawing.Point(195, 193)
        Me.cboLayoutPedido.Name = "cboLayoutPedido"
        Me.cboLayoutPedido.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLayoutPedido.Properties.Appearance.Options.UseFont = True
        Me.cboLayoutPedido.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboLayoutPedido.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboLayoutPedido.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboLayoutPedido.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboLayoutPedido.Size = New System.Drawing.Size(150, 20)
        Me.cboLayoutPedido.TabIndex = 228
        '
        'cmbTipoComunicacaoExpedicao
        '
        Me.cmbTipoComunicacaoExpedicao.EnterMoveNextControl = True
        Me.cmbTipoComunicacaoExpedicao.Location = New System.Drawing.Point(77, 384)
        Me.cmbTipoComunicacaoExpedicao.MaximumSize = New System.Drawing.Size(145, 0)
        Me.cmbTipoComunicacaoExpedicao.Name = "cmbTipoComunicacaoExpedicao"
        Me.cmbTipoComunicacaoExpedicao.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbTipoComunicacaoExpedicao.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbTipoComunicacaoExpedicao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbTipoComunicacaoExpedicao.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbTipoComunicacaoExpedicao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbTipoComunicacaoExpedicao.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbTipoComunicacaoExpedicao.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbTipoComunicacaoExpedicao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTipoComunicacaoExpedicao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbTipoComunicacaoExpedicao.Size = New System.Drawing.Size(144, 20)
        Me.cmbTipoComunicacaoExpedicao.TabIndex = 4
        '
        'cmbEspacamentoExpedicao
        '
        Me.cmbEspacamentoExpedicao.EnterMoveNextControl = True
        Me.cmbEspacamentoExpedicao.Location = New System.Drawing.Point(696, 384)
        Me.cmbEspacamentoExpedicao.MaximumSize = New System.Drawing.Size(80, 0)
        Me.cmbEspacamentoExpedicao.Name = "cmbEspacamentoExpedicao"
        Me.cmbEspacamentoExpedicao.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbEspacamentoExpedicao.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbEspacamentoExpedicao.Properties.Appearance.Options.UseTextOptions = True
        Me.cmbEspacamentoExpedicao.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.cmbEspacamentoExpedicao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbEspacamentoExpedicao.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbEspacamentoExpedicao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbEspacamentoExpedicao.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbEspacamentoExpedicao.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbEspacamentoExpedicao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbEspacamentoExpedicao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbEspacamentoExpedicao.Size = New System.Drawing.Size(80, 20)
        Me.cmbEspacamentoExpedicao.TabIndex = 9
        '
        'chkAtivarImpressoraCopiaExpedicao
        '
        Me.chkAtivarImpressoraCopiaExpedicao.EnterMoveNextControl = True
        Me.chkAtivarImpressoraCopiaExpedicao.Location = New System.Drawing.Point(54, 426)
        Me.chkAtivarImpressoraCopiaExpedicao.Name = "chkAtivarImpressoraCopiaExpedicao"
        Me.chkAtivarImpressoraCopiaExpedicao.Properties.Caption = "Ativar Impressora de Cópia"
        Me.chkAtivarImpressoraCopiaExpedicao.Size = New System.Drawing.Size(899, 19)
        Me.chkAtivarImpressoraCopiaExpedicao.TabIndex = 10
        '
        'cmbBipImpressoraExpedicao
        '
        Me.cmbBipImpressoraExpedicao.EnterMoveNextControl = True
        Me.cmbBipImpressoraExpedicao.Location = New System.Drawing.Point(616, 384)
        Me.cmbBipImpressoraExpedicao.MaximumSize = New System.Drawing.Size(70, 0)
        Me.cmbBipImpressoraExpedicao.Name = "cmbBipImpressoraExpedicao"
        Me.cmbBipImpressoraExpedicao.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbBipImpressoraExpedicao.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbBipImpressoraExpedicao.Properties.Appearance.Options.UseTextOptions = True
        Me.cmbBipImpressoraExpedicao.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.cmbBipImpressoraExpedicao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbBipImpressoraExpedicao.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbBipImpressoraExpedicao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbBipImpressoraExpedicao.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbBipImpressoraExpedicao.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbBipImpressoraExpedicao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBipImpressoraExpedicao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbBipImpressoraExpedicao.Size = New System.Drawing.Size(70, 20)
        Me.cmbBipImpressoraExpedicao.TabIndex = 8
        '
        'cmbEnderecoIpImpressoraExpedicao
        '
        Me.cmbEnderecoIpImpressoraExpedicao.EnterMoveNextControl = True
        Me.cmbEnderecoIpImpressoraExpedicao.Location = New System.Drawing.Point(456, 384)
        Me.cmbEnderecoIpImpressoraExpedicao.MaximumSize = New System.Drawing.Size(150, 0)
        Me.cmbEnderecoIpImpressoraExpedicao.Name = "cmbEnderecoIpImpressoraExpedicao"
        Me.cmbEnderecoIpImpressoraExpedicao.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbEnderecoIpImpressoraExpedicao.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbEnderecoIpImpressoraExpedicao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbEnderecoIpImpressoraExpedicao.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbEnderecoIpImpressoraExpedicao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbEnderecoIpImpressoraExpedicao.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbEnderecoIpImpressoraExpedicao.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbEnderecoIpImpressoraExpedicao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbEnderecoIpImpressoraExpedicao.Size = New System.Drawing.Size(150, 20)
        Me.cmbEnderecoIpImpressoraExpedicao.TabIndex = 7
        '
        'cmbModeloImpressoraExpedicao
        '
        Me.cmbModeloImpressoraExpedicao.EnterMoveNextControl = True
        Me.cmbModeloImpressoraExpedicao.Location = New System.Drawing.Point(225, 384)
        Me.cmbModeloImpressoraExpedicao.MaximumSize = New System.Drawing.Size(180, 0)
        Me.cmbModeloImpressoraExpedicao.Name = "cmbModeloImpressoraExpedicao"
        Me.cmbModeloImpressoraExpedicao.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbModeloImpressoraExpedicao.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbModeloImpressoraExpedicao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbModeloImpressoraExpedicao.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbModeloImpressoraExpedicao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbModeloImpressoraExpedicao.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbModeloImpressoraExpedicao.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbModeloImpressoraExpedicao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbModeloImpressoraExpedicao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbModeloImpressoraExpedicao.Size = New System.Drawing.Size(157, 20)
        Me.cmbModeloImpressoraExpedicao.TabIndex = 5
        '
        'chkManterTabelaSelecionada
        '
        Me.chkManterTabelaSelecionada.EnterMoveNextControl = True
        Me.chkManterTabelaSelecionada.Location = New System.Drawing.Point(42, 836)
        Me.chkManterTabelaSelecionada.Name = "chkManterTabelaSelecionada"
        Me.chkManterTabelaSelecionada.Properties.Caption = "Manter Tabela Selecionada"
        Me.chkManterTabelaSelecionada.Size = New System.Drawing.Size(923, 19)
        Me.chkManterTabelaSelecionada.TabIndex = 24
        '
        'chkTrabalharTabelaPreco
        '
        Me.chkTrabalharTabelaPreco.EnterMoveNextControl = True
        Me.chkTrabalharTabelaPreco.Location = New System.Drawing.Point(42, 813)
        Me.chkTrabalharTabelaPreco.Name = "chkTrabalharTabelaPreco"
        Me.chkTrabalharTabelaPreco.Properties.Caption = "Trabalhar com Tabela de Preço"
        Me.chkTrabalharTabelaPreco.Size = New System.Drawing.Size(923, 19)
        Me.chkTrabalharTabelaPreco.TabIndex = 23
        '
        'chkImprimirExpedicaoNaFinalizacao
        '
        Me.chkImprimirExpedicaoNaFinalizacao.EnterMoveNextControl = True
        Me.chkImprimirExpedicaoNaFinalizacao.Location = New System.Drawing.Point(42, 744)
        Me.chkImprimirExpedicaoNaFinalizacao.Name = "chkImprimirExpedicaoNaFinalizacao"
        Me.chkImprimirExpedicaoNaFinalizacao.Properties.Caption = "Imprimir Expedição na Finalização do Lançamento do Pedido "
        Me.chkImprimirExpedicaoNaFinalizacao.Size = New System.Drawing.Size(923, 19)
        Me.chkImprimirExpedicaoNaFinalizacao.TabIndex = 20
        '
        'chkNaoImprimirExpedicaoNaExpedicao
        '
        Me.chkNaoImprimirExpedicaoNaExpedicao.EnterMoveNextControl = True
        Me.chkNaoImprimirExpedicaoNaExpedicao.Location = New System.Drawing.Point(42, 767)
        Me.chkNaoImprimirExpedicaoNaExpedicao.Name = "chkNaoImprimirExpedicaoNaExpedicao"
        Me.chkNaoImprimirExpedicaoNaExpedicao.Properties.Caption = "Não Imprimir documento de Expedição na Expedição (F8)"
        Me.chkNaoImprimirExpedicaoNaExpedicao.Size = New System.Drawing.Size(923, 19)
        Me.chkNaoImprimirExpedicaoNaExpedicao.TabIndex = 21
        '
        'chkImprimirExpedicaoNaBaixa
        '
        Me.chkImprimirExpedicaoNaBaixa.EnterMoveNextControl = True
        Me.chkImprimirExpedicaoNaBaixa.Location = New System.Drawing.Point(42, 790)
        Me.chkImprimirExpedicaoNaBaixa.Name = "chkImprimirExpedicaoNaBaixa"
        Me.chkImprimirExpedicaoNaBaixa.Properties.Caption = "Imprimir Expedição na Baixa (F9)"
        Me.chkImprimirExpedicaoNaBaixa.Size = New System.Drawing.Size(923, 19)
        Me.chkImprimirExpedicaoNaBaixa.TabIndex = 22
        '
        'chkImprimirComprovanteMotoboy
        '
        Me.chkImprimirComprovanteMotoboy.EnterMoveNextControl = True
        Me.chkImprimirComprovanteMotoboy.Location = New System.Drawing.Point(42, 721)
        Me.chkImprimirComprovanteMotoboy.Name = "chkImprimirComprovanteMotoboy"
        Me.chkImprimirComprovanteMotoboy.Properties.Caption = "Imprimir Comprovante do Motoboy"
        Me.chkImprimirComprovanteMotoboy.Size = New System.Drawing.Size(923, 19)
        Me.chkImprimirComprovanteMotoboy.TabIndex = 19
        '
        'txtTempoEntrega
        '
        Me.txtTempoEntrega.EnterMoveNextControl = True
        Me.txtTempoEntrega.Location = New System.Drawing.Point(197, 145)
        Me.txtTempoEntrega.MaximumSize = New System.Drawing.Size(150, 0)
        Me.txtTempoEntrega.Name = "txtTempoEntrega"
        Me.txtTempoEntrega.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.txtTempoEntrega.Properties.Appearance.Options.UseBorderColor = True
        Me.txtTempoEntrega.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTempoEntrega.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTempoEntrega.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTempoEntrega.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.txtTempoEntrega.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTempoEntrega.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtTempoEntrega.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtTempoEntrega.Properties.MaxLength = 3
        Me.txtTempoEntrega.Size = New System.Drawing.Size(150, 20)
        Me.txtTempoEntrega.TabIndex = 2
        '
        'chkNaoExibirObs
        '
        Me.chkNaoExibirObs.EnterMoveNextControl = True
        Me.chkNaoExibirObs.Location = New System.Drawing.Point(42, 698)
        Me.chkNaoExibirObs.Name = "chkNaoExibirObs"
        Me.chkNaoExibirObs.Properties.Caption = "Não exibir observação na expedição"
        Me.chkNaoExibirObs.Size = New System.Drawing.Size(923, 19)
        Me.chkNaoExibirObs.TabIndex = 18
        '
        'chkCobrarPizzaPelaMaior
        '
        Me.chkCobrarPizzaPelaMaior.EnterMoveNextControl = True
        Me.chkCobrarPizzaPelaMaior.Location = New System.Drawing.Point(42, 675)
        Me.chkCobrarPizzaPelaMaior.Name = "chkCobrarPizzaPelaMaior"
        Me.chkCobrarPizzaPelaMaior.Properties.Caption = "Cobrar pizza pelo maior preço (Desabilitado cobra pela Média)"
        Me.chkCobrarPizzaPelaMaior.Size = New System.Drawing.Size(923, 19)
        Me.chkCobrarPizzaPelaMaior.TabIndex = 17
        '
        'txtValorTaxa
        '
        Me.txtValorTaxa.EnterMoveNextControl = True
        Me.txtValorTaxa.Location = New System.Drawing.Point(197, 121)
        Me.txtValorTaxa.MaximumSize = New System.Drawing.Size(150, 0)
        Me.txtValorTaxa.Name = "txtValorTaxa"
        Me.txtValorTaxa.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.txtValorTaxa.Properties.Appearance.Options.UseBorderColor = True
        Me.txtValorTaxa.Properties.Appearance.Options.UseTextOptions = True
        Me.txtValorTaxa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtValorTaxa.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtValorTaxa.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.txtValorTaxa.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtValorTaxa.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtValorTaxa.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtValorTaxa.Properties.MaxLength = 5
        Me.txtValorTaxa.Size = New System.Drawing.Size(50, 20)
        Me.txtValorTaxa.TabIndex = 1
        '
        'cmbOpcaoTaxa
        '
        Me.cmbOpcaoTaxa.EditValue = ""
        Me.cmbOpcaoTaxa.EnterMoveNextControl = True
        Me.cmbOpcaoTaxa.Location = New System.Drawing.Point(197, 97)
        Me.cmbOpcaoTaxa.MaximumSize = New System.Drawing.Size(150, 0)
        Me.cmbOpcaoTaxa.Name = "cmbOpcaoTaxa"
        Me.cmbOpcaoTaxa.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbOpcaoTaxa.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbOpcaoTaxa.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbOpcaoTaxa.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbOpcaoTaxa.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbOpcaoTaxa.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbOpcaoTaxa.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbOpcaoTaxa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbOpcaoTaxa.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbOpcaoTaxa.Size = New System.Drawing.Size(150, 20)
        Me.cmbOpcaoTaxa.TabIndex = 0
        '
        'txtTempoLimiteAviso
        '
        Me.txtTempoLimiteAviso.EnterMoveNextControl = True
        Me.txtTempoLimiteAviso.Location = New System.Drawing.Point(197, 169)
        Me.txtTempoLimiteAviso.MaximumSize = New System.Drawing.Size(150, 0)
        Me.txtTempoLimiteAviso.Name = "txtTempoLimiteAviso"
        Me.txtTempoLimiteAviso.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.txtTempoLimiteAviso.Properties.Appearance.Options.UseBorderColor = True
        Me.txtTempoLimiteAviso.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTempoLimiteAviso.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTempoLimiteAviso.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTempoLimiteAviso.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.txtTempoLimiteAviso.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTempoLimiteAviso.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtTempoLimiteAviso.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtTempoLimiteAviso.Properties.MaxLength = 3
        Me.txtTempoLimiteAviso.Size = New System.Drawing.Size(150, 20)
        Me.txtTempoLimiteAviso.TabIndex = 3
        '
        'cmbViasImpressoraExpedicao
        '
        Me.cmbViasImpressoraExpedicao.EnterMoveNextControl = True
        Me.cmbViasImpressoraExpedicao.Location = New System.Drawing.Point(391, 384)
        Me.cmbViasImpressoraExpedicao.MaximumSize = New System.Drawing.Size(55, 0)
        Me.cmbViasImpressoraExpedicao.Name = "cmbViasImpressoraExpedicao"
        Me.cmbViasImpressoraExpedicao.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbViasImpressoraExpedicao.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbViasImpressoraExpedicao.Properties.Appearance.Options.UseTextOptions = True
        Me.cmbViasImpressoraExpedicao.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.cmbViasImpressoraExpedicao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbViasImpressoraExpedicao.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbViasImpressoraExpedicao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbViasImpressoraExpedicao.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbViasImpressoraExpedicao.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbViasImpressoraExpedicao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbViasImpressoraExpedicao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbViasImpressoraExpedicao.Size = New System.Drawing.Size(55, 20)
        Me.cmbViasImpressoraExpedicao.TabIndex = 6
        '
        'cmbModeloImpressoraCopia
        '
        Me.cmbModeloImpressoraCopia.EnterMoveNextControl = True
        Me.cmbModeloImpressoraCopia.Location = New System.Drawing.Point(225, 509)
        Me.cmbModeloImpressoraCopia.MaximumSize = New System.Drawing.Size(180, 0)
        Me.cmbModeloImpressoraCopia.Name = "cmbModeloImpressoraCopia"
        Me.cmbModeloImpressoraCopia.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbModeloImpressoraCopia.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbModeloImpressoraCopia.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbModeloImpressoraCopia.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbModeloImpressoraCopia.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbModeloImpressoraCopia.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbModeloImpressoraCopia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbModeloImpressoraCopia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbModeloImpressoraCopia.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbModeloImpressoraCopia.Size = New System.Drawing.Size(157, 20)
        Me.cmbModeloImpressoraCopia.TabIndex = 12
        '
        'cmbViasImpressoraCopia
        '
        Me.cmbViasImpressoraCopia.EnterMoveNextControl = True
        Me.cmbViasImpressoraCopia.Location = New System.Drawing.Point(391, 509)
        Me.cmbViasImpressoraCopia.MaximumSize = New System.Drawing.Size(55, 0)
        Me.cmbViasImpressoraCopia.Name = "cmbViasImpressoraCopia"
        Me.cmbViasImpressoraCopia.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbViasImpressoraCopia.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbViasImpressoraCopia.Properties.Appearance.Options.UseTextOptions = True
        Me.cmbViasImpressoraCopia.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.cmbViasImpressoraCopia.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbViasImpressoraCopia.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbViasImpressoraCopia.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbViasImpressoraCopia.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbViasImpressoraCopia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbViasImpressoraCopia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbViasImpressoraCopia.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbViasImpressoraCopia.Size = New System.Drawing.Size(55, 20)
        Me.cmbViasImpressoraCopia.TabIndex = 13
        '
        'cmbEnderecoIpImpressoraCopia
        '
        Me.cmbEnderecoIpImpressoraCopia.EnterMoveNextControl = True
        Me.cmbEnderecoIpImpressoraCopia.Location = New System.Drawing.Point(456, 509)
        Me.cmbEnderecoIpImpressoraCopia.MaximumSize = New System.Drawing.Size(150, 0)
        Me.cmbEnderecoIpImpressoraCopia.Name = "cmbEnderecoIpImpressoraCopia"
        Me.cmbEnderecoIpImpressoraCopia.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbEnderecoIpImpressoraCopia.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbEnderecoIpImpressoraCopia.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbEnderecoIpImpressoraCopia.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbEnderecoIpImpressoraCopia.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbEnderecoIpImpressoraCopia.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbEnderecoIpImpressoraCopia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbEnderecoIpImpressoraCopia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbEnderecoIpImpressoraCopia.Size = New System.Drawing.Size(150, 20)
        Me.cmbEnderecoIpImpressoraCopia.TabIndex = 14
        '
        'cmbBipImpressoraCopia
        '
        Me.cmbBipImpressoraCopia.EnterMoveNextControl = True
        Me.cmbBipImpressoraCopia.Location = New System.Drawing.Point(616, 509)
        Me.cmbBipImpressoraCopia.MaximumSize = New System.Drawing.Size(70, 0)
        Me.cmbBipImpressoraCopia.Name = "cmbBipImpressoraCopia"
        Me.cmbBipImpressoraCopia.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbBipImpressoraCopia.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbBipImpressoraCopia.Properties.Appearance.Options.UseTextOptions = True
        Me.cmbBipImpressoraCopia.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.cmbBipImpressoraCopia.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbBipImpressoraCopia.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbBipImpressoraCopia.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbBipImpressoraCopia.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbBipImpressoraCopia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbBipImpressoraCopia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBipImpressoraCopia.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbBipImpressoraCopia.Size = New System.Drawing.Size(70, 20)
        Me.cmbBipImpressoraCopia.TabIndex = 15
        '
        'cmbEspacamentoCopia
        '
        Me.cmbEspacamentoCopia.EnterMoveNextControl = True
        Me.cmbEspacamentoCopia.Location = New System.Drawing.Point(696, 509)
        Me.cmbEspacamentoCopia.MaximumSize = New System.Drawing.Size(80, 0)
        Me.cmbEspacamentoCopia.Name = "cmbEspacamentoCopia"
        Me.cmbEspacamentoCopia.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbEspacamentoCopia.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbEspacamentoCopia.Properties.Appearance.Options.UseTextOptions = True
        Me.cmbEspacamentoCopia.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.cmbEspacamentoCopia.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbEspacamentoCopia.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbEspacamentoCopia.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbEspacamentoCopia.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbEspacamentoCopia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbEspacamentoCopia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbEspacamentoCopia.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbEspacamentoCopia.Size = New System.Drawing.Size(80, 20)
        Me.cmbEspacamentoCopia.TabIndex = 16
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 17.0!)
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Location = New System.Drawing.Point(186, 30)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(132, 28)
        Me.LabelControl2.TabIndex = 26
        Me.LabelControl2.Text = "Configuração"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 17.0!)
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(86, 30)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(96, 28)
        Me.LabelControl1.TabIndex = 25
        Me.LabelControl1.Text = "Delivery |"
        '
        'cmbTipoComunicacaoCopia
        '
        Me.cmbTipoComunicacaoCopia.Location = New System.Drawing.Point(77, 509)
        Me.cmbTipoComunicacaoCopia.MaximumSize = New System.Drawing.Size(145, 0)
        Me.cmbTipoComunicacaoCopia.Name = "cmbTipoComunicacaoCopia"
        Me.cmbTipoComunicacaoCopia.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbTipoComunicacaoCopia.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbTipoComunicacaoCopia.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbTipoComunicacaoCopia.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbTipoComunicacaoCopia.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbTipoComunicacaoCopia.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbTipoComunicacaoCopia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbTipoComunicacaoCopia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTipoComunicacaoCopia.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbTipoComunicacaoCopia.Size = New System.Drawing.Size(144, 20)
        Me.cmbTipoComunicacaoCopia.TabIndex = 11
        '
        'btnTestImpressoraExpedicao
        '
        Me.btnTestImpressoraExpedicao.ImageOptions.Image = CType(resources.GetObject("btnTestImpressoraExpedicao.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTestImpressoraExpedicao.Location = New System.Drawing.Point(850, 368)
        Me.btnTestImpressoraExpedicao.MaximumSize = New System.Drawing.Size(40, 40)
        Me.btnTestImpressoraExpedicao.MinimumSize = New System.Drawing.Size(40, 40)
        Me.btnTestImpressoraExpedicao.Name = "btnTestImpressoraExpedicao"
        Me.btnTestImpressoraExpedicao.Size = New System.Drawing.Size(40, 40)
        Me.btnTestImpressoraExpedicao.TabIndex = 26
        '
        'btnTestImpressoraCopia
        '
        Me.btnTestImpressoraCopia.ImageOptions.Image = CType(resources.GetObject("btnTestImpressoraCopia.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTestImpressoraCopia.Location = New System.Drawing.Point(786, 493)
        Me.btnTestImpressoraCopia.MaximumSize = New System.Drawing.Size(40, 40)
        Me.btnTestImpressoraCopia.MinimumSize = New System.Drawing.Size(40, 40)
        Me.btnTestImpressoraCopia.Name = "btnTestImpressoraCopia"
        Me.btnTestImpressoraCopia.Size = New System.Drawing.Size(40, 40)
        Me.btnTestImpressoraCopia.TabIndex = 27
        '
        'btnSalvar
        '
        Me.btnSalvar.ImageOptions.Image = CType(resources.GetObject("btnSalvar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSalvar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnSalvar.Location = New System.Drawing.Point(815, 22)
        Me.btnSalvar.LookAndFeel.SkinName = "McSkin"
        Me.btnSalvar.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnSalvar.MaximumSize = New System.Drawing.Size(40, 40)
        Me.btnSalvar.MinimumSize = New System.Drawing.Size(150, 40)
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnSalvar.Size = New System.Drawing.Size(150, 40)
        Me.btnSalvar.TabIndex = 25
        Me.btnSalvar.Text = "Salvar"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton1.Enabled = False
        Me.SimpleButton1.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton1.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.SimpleButton1.Location = New System.Drawing.Point(42, 25)
        Me.SimpleButton1.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton1.MaximumSize = New System.Drawing.Size(40, 40)
        Me.SimpleButton1.MinimumSize = New System.Drawing.Size(40, 40)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SimpleButton1.Size = New System.Drawing.Size(40, 40)
        Me.SimpleButton1.TabIndex = 227
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup1.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup1.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup1.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem9, Me.LayoutControlItem8, Me.LayoutControlItem11, Me.LayoutControlItem10, Me.LayoutControlItem12, Me.EmptySpaceItem2, Me.lciLayoutPedido2, Me.LayoutControlItem2, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.EmptySpaceItem4, Me.SimpleSeparator1, Me.EmptySpaceItem7, Me.EmptySpaceItem1, Me.EmptySpaceItem8, Me.TabbedControlGroup4, Me.EmptySpaceItem9, Me.LayoutControlItem27, Me.LayoutControlItem23, Me.EmptySpaceItem5, Me.LayoutControlItem32, Me.LayoutControlItem14, Me.lciPedidoLayout, Me.lciLayoutExpedicao, Me.LayoutControlItem1, Me.EmptySpaceItem6, Me.LayoutControlItem18, Me.lciChkNaoDespacharMktpPace, Me.lciNaoControlaArea, Me.LayoutControlItem24, Me.LayoutControlItem33})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(40, 40, 20, 40)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1007, 967)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.chkNaoExibirObs
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 676)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(927, 23)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.chkCobrarPizzaPelaMaior
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 653)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(79, 23)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(927, 23)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.chkImprimirComprovanteMotoboy
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 699)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(927, 23)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.chkImprimirExpedicaoNaBaixa
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 768)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(927, 23)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.chkTrabalharTabelaPreco
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 791)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(927, 23)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.chkImprimirExpedicaoNaFinalizacao
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 722)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(927, 23)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.chkNaoImprimirExpedicaoNaExpedicao
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 745)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(927, 23)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.chkManterTabelaSelecionada
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 814)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(927, 23)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(566, 99)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(361, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciLayoutPedido2
        '
        Me.lciLayoutPedido2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lciLayoutPedido2.AppearanceItemCaption.Options.UseFont = True
        Me.lciLayoutPedido2.Control = Me.cmbOpcaoTaxa
        Me.lciLayoutPedido2.Location = New System.Drawing.Point(0, 75)
        Me.lciLayoutPedido2.Name = "lciLayoutPedido2"
        Me.lciLayoutPedido2.Size = New System.Drawing.Size(927, 24)
        Me.lciLayoutPedido2.Text = "Opção de Taxa"
        Me.lciLayoutPedido2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciLayoutPedido2.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciLayoutPedido2.TextSize = New System.Drawing.Size(150, 13)
        Me.lciLayoutPedido2.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem2.Control = Me.txtValorTaxa
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 99)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(209, 24)
        Me.LayoutControlItem2.Text = "Valor Taxa"
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(150, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.LayoutControlItem6.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem6.Control = Me.txtTempoEntrega
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 123)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(927, 24)
        Me.LayoutControlItem6.Text = "Tempo de Entrega"
        Me.LayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(150, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.LayoutControlItem7.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem7.Control = Me.txtTempoLimiteAviso
        Me.LayoutControlItem7.CustomizationFormText = "Tempo de Entrega"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 147)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(927, 24)
        Me.LayoutControlItem7.Text = "Tempo Limite Aviso"
        Me.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(152, 13)
        Me.LayoutControlItem7.TextToControlDistance = 3
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 266)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 20)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(927, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 53)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(927, 2)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 55)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(927, 10)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 643)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(10, 20)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(927, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 883)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(104, 0)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(927, 24)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.Text = "EmptySpaceItem5"
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'TabbedControlGroup4
        '
        Me.TabbedControlGroup4.Location = New System.Drawing.Point(0, 276)
        Me.TabbedControlGroup4.Name = "TabbedControlGroup4"
        Me.TabbedControlGroup4.SelectedTabPage = Me.LayoutControlGroup7
        Me.TabbedControlGroup4.SelectedTabPageIndex = 0
        Me.TabbedControlGroup4.Size = New System.Drawing.Size(927, 367)
        Me.TabbedControlGroup4.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup7})
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.EmptySpaceItem3, Me.LayoutControlItem25, Me.LayoutControlGroup4, Me.EmptySpaceItem10, Me.lciEtiquetadora, Me.LayoutControlGroup8})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(903, 321)
        Me.LayoutControlGroup7.Text = "Expedição"
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem13, Me.LayoutControlItem15, Me.lblIpExpedicao, Me.LayoutControlItem16, Me.LayoutControlItem26, Me.LayoutControlItem30, Me.LayoutControlItem28, Me.LayoutControlItem21})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(20, 20, 15, 5)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(903, 89)
        Me.LayoutControlGroup2.Text = "Impressora de Expedição"
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.cmbModeloImpressoraExpedicao
        Me.LayoutControlItem13.Location = New System.Drawing.Point(148, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(161, 45)
        Me.LayoutControlItem13.Text = "Modelo da Impressora"
        Me.LayoutControlItem13.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(138, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.cmbViasImpressoraExpedicao
        Me.LayoutControlItem15.CustomizationFormText = "Bip"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(309, 0)
        Me.LayoutControlItem15.MaxSize = New System.Drawing.Size(70, 40)
        Me.LayoutControlItem15.MinSize = New System.Drawing.Size(70, 40)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(70, 45)
        Me.LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem15.Spacing = New DevExpress.XtraLayout.Utils.Padding(5, 0, 0, 0)
        Me.LayoutControlItem15.Text = "Vias"
        Me.LayoutControlItem15.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(138, 13)
        '
        'lblIpExpedicao
        '
        Me.lblIpExpedicao.Control = Me.cmbEnderecoIpImpressoraExpedicao
        Me.lblIpExpedicao.Location = New System.Drawing.Point(379, 0)
        Me.lblIpExpedicao.MaxSize = New System.Drawing.Size(160, 0)
        Me.lblIpExpedicao.MinSize = New System.Drawing.Size(160, 40)
        Me.lblIpExpedicao.Name = "lblIpExpedicao"
        Me.lblIpExpedicao.Size = New System.Drawing.Size(160, 45)
        Me.lblIpExpedicao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblIpExpedicao.Text = "Endereço IP / Porta COM"
        Me.lblIpExpedicao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lblIpExpedicao.TextSize = New System.Drawing.Size(138, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.cmbBipImpressoraExpedicao
        Me.LayoutControlItem16.Location = New System.Drawing.Point(539, 0)
        Me.LayoutControlItem16.MaxSize = New System.Drawing.Size(84, 0)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(80, 40)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(80, 45)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.Text = "Bip"
        Me.LayoutControlItem16.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(138, 13)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.cmbEspacamentoExpedicao
        Me.LayoutControlItem26.Location = New System.Drawing.Point(619, 0)
        Me.LayoutControlItem26.MaxSize = New System.Drawing.Size(90, 0)
        Me.LayoutControlItem26.MinSize = New System.Drawing.Size(90, 40)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(90, 45)
        Me.LayoutControlItem26.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem26.Text = "Espaçamento"
        Me.LayoutControlItem26.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(138, 13)
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.btnTestImpressoraExpedicao
        Me.LayoutControlItem30.CustomizationFormText = "LayoutControlItem18"
        Me.LayoutControlItem30.Location = New System.Drawing.Point(773, 0)
        Me.LayoutControlItem30.MinSize = New System.Drawing.Size(44, 44)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(84, 45)
        Me.LayoutControlItem30.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem30.Text = "LayoutControlItem18"
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem30.TextVisible = False
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.cmbTipoComunicacaoExpedicao
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem28.MaxSize = New System.Drawing.Size(184, 45)
        Me.LayoutControlItem28.MinSize = New System.Drawing.Size(142, 45)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(148, 45)
        Me.LayoutControlItem28.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem28.Text = "Tipo de Comunicação"
        Me.LayoutControlItem28.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(138, 13)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.cboColunas
        Me.LayoutControlItem21.Location = New System.Drawing.Point(709, 0)
        Me.LayoutControlItem21.MaxSize = New System.Drawing.Size(64, 0)
        Me.LayoutControlItem21.MinSize = New System.Drawing.Size(64, 24)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(64, 45)
        Me.LayoutControlItem21.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem21.Text = "Colunas"
        Me.LayoutControlItem21.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(138, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 89)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 5)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 5)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(903, 5)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.chkAtivarImpressoraCopiaExpedicao
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 94)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 5)
        Me.LayoutControlItem25.Size = New System.Drawing.Size(903, 26)
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CustomizationFormText = "Impressora de Expedição"
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem19, Me.LayoutControlItem20, Me.lblIpCopia, Me.LayoutControlItem22, Me.LayoutControlItem17, Me.LayoutControlItem31, Me.LayoutControlItem29})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 125)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Padding = New DevExpress.XtraLayout.Utils.Padding(20, 20, 15, 5)
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(903, 89)
        Me.LayoutControlGroup4.Text = "Cópia de Expedição"
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.cmbModeloImpressoraCopia
        Me.LayoutControlItem19.CustomizationFormText = "Modelo da Impressora"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(148, 0)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(161, 45)
        Me.LayoutControlItem19.Text = "Modelo da Impressora"
        Me.LayoutControlItem19.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(138, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.cmbViasImpressoraCopia
        Me.LayoutControlItem20.CustomizationFormText = "Bip"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(309, 0)
        Me.LayoutControlItem20.MaxSize = New System.Drawing.Size(70, 40)
        Me.LayoutControlItem20.MinSize = New System.Drawing.Size(70, 40)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(70, 45)
        Me.LayoutControlItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem20.Spacing = New DevExpress.XtraLayout.Utils.Padding(5, 0, 0, 0)
        Me.LayoutControlItem20.Text = "Vias"
        Me.LayoutControlItem20.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(138, 13)
        '
        'lblIpCopia
        '
        Me.lblIpCopia.Control = Me.cmbEnderecoIpImpressoraCopia
        Me.lblIpCopia.CustomizationFormText = "Endereço IP / Porta COM"
        Me.lblIpCopia.Location = New System.Drawing.Point(379, 0)
        Me.lblIpCopia.MaxSize = New System.Drawing.Size(160, 0)
        Me.lblIpCopia.MinSize = New System.Drawing.Size(160, 40)
        Me.lblIpCopia.Name = "lblIpCopia"
        Me.lblIpCopia.Size = New System.Drawing.Size(160, 45)
        Me.lblIpCopia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblIpCopia.Text = "Endereço IP / Porta COM"
        Me.lblIpCopia.TextLocation = DevExpress.Utils.Locations.Top
        Me.lblIpCopia.TextSize = New System.Drawing.Size(138, 13)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.cmbBipImpressoraCopia
        Me.LayoutControlItem22.CustomizationFormText = "Bip"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(539, 0)
        Me.LayoutControlItem22.MaxSize = New System.Drawing.Size(84, 0)
        Me.LayoutControlItem22.MinSize = New System.Drawing.Size(80, 40)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(80, 45)
        Me.LayoutControlItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem22.Text = "Bip"
        Me.LayoutControlItem22.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(138, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.cmbEspacamentoCopia
        Me.LayoutControlItem17.CustomizationFormText = "Espaçamento"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(619, 0)
        Me.LayoutControlItem17.MaxSize = New System.Drawing.Size(90, 0)
        Me.LayoutControlItem17.MinSize = New System.Drawing.Size(90, 40)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(90, 45)
        Me.LayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem17.Text = "Espaçamento"
        Me.LayoutControlItem17.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(138, 13)
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.btnTestImpressoraCopia
        Me.LayoutControlItem31.CustomizationFormText = "LayoutControlItem18"
        Me.LayoutControlItem31.Location = New System.Drawing.Point(709, 0)
        Me.LayoutControlItem31.MinSize = New System.Drawing.Size(44, 44)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(148, 45)
        Me.LayoutControlItem31.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem31.Text = "LayoutControlItem18"
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem31.TextVisible = False
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.cmbTipoComunicacaoCopia
        Me.LayoutControlItem29.CustomizationFormText = "Tipo de Comunicação"
        Me.LayoutControlItem29.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem29.MaxSize = New System.Drawing.Size(184, 45)
        Me.LayoutControlItem29.MinSize = New System.Drawing.Size(142, 45)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(148, 45)
        Me.LayoutControlItem29.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem29.Text = "Tipo de Comunicação"
        Me.LayoutControlItem29.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(138, 13)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 120)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(10, 5)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(10, 5)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(903, 5)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem10.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciEtiquetadora
        '
        Me.lciEtiquetadora.Control = Me.chkEtiqueta
        Me.lciEtiquetadora.Location = New System.Drawing.Point(0, 214)
        Me.lciEtiquetadora.MaxSize = New System.Drawing.Size(0, 23)
        Me.lciEtiquetadora.MinSize = New System.Drawing.Size(79, 23)
        Me.lciEtiquetadora.Name = "lciEtiquetadora"
        Me.lciEtiquetadora.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 5)
        Me.lciEtiquetadora.Size = New System.Drawing.Size(903, 23)
        Me.lciEtiquetadora.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciEtiquetadora.TextSize = New System.Drawing.Size(0, 0)
        Me.lciEtiquetadora.TextVisible = False
        '
        'LayoutControlGroup8
        '
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciEtiquetaModelo, Me.lciEtiquetaImpressora, Me.lciEtiquetaVias})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 237)
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup8.Padding = New DevExpress.XtraLayout.Utils.Padding(20, 20, 15, 5)
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(903, 84)
        Me.LayoutControlGroup8.Text = "Etiquetadora"
        '
        'lciEtiquetaModelo
        '
        Me.lciEtiquetaModelo.Control = Me.cboEtiquetaModelo
        Me.lciEtiquetaModelo.Location = New System.Drawing.Point(0, 0)
        Me.lciEtiquetaModelo.MaxSize = New System.Drawing.Size(195, 40)
        Me.lciEtiquetaModelo.MinSize = New System.Drawing.Size(195, 40)
        Me.lciEtiquetaModelo.Name = "lciEtiquetaModelo"
        Me.lciEtiquetaModelo.Size = New System.Drawing.Size(195, 40)
        Me.lciEtiquetaModelo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciEtiquetaModelo.Text = "Modelo"
        Me.lciEtiquetaModelo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciEtiquetaModelo.TextSize = New System.Drawing.Size(138, 13)
        '
        'lciEtiquetaImpressora
        '
        Me.lciEtiquetaImpressora.Control = Me.cboEtiquetaImpressora
        Me.lciEtiquetaImpressora.Location = New System.Drawing.Point(195, 0)
        Me.lciEtiquetaImpressora.MaxSize = New System.Drawing.Size(195, 0)
        Me.lciEtiquetaImpressora.MinSize = New System.Drawing.Size(195, 24)
        Me.lciEtiquetaImpressora.Name = "lciEtiquetaImpressora"
        Me.lciEtiquetaImpressora.Size = New System.Drawing.Size(195, 40)
        Me.lciEtiquetaImpressora.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciEtiquetaImpressora.Text = "Impressora Windows"
        Me.lciEtiquetaImpressora.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciEtiquetaImpressora.TextSize = New System.Drawing.Size(138, 13)
        '
        'lciEtiquetaVias
        '
        Me.lciEtiquetaVias.Control = Me.cboEtiquetaVias
        Me.lciEtiquetaVias.Location = New System.Drawing.Point(390, 0)
        Me.lciEtiquetaVias.MaxSize = New System.Drawing.Size(54, 0)
        Me.lciEtiquetaVias.MinSize = New System.Drawing.Size(54, 24)
        Me.lciEtiquetaVias.Name = "lciEtiquetaVias"
        Me.lciEtiquetaVias.Size = New System.Drawing.Size(467, 40)
        Me.lciEtiquetaVias.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciEtiquetaVias.Text = "Vias"
        Me.lciEtiquetaVias.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciEtiquetaVias.TextSize = New System.Drawing.Size(138, 13)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 65)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(927, 10)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem9.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.LabelControl1
        Me.LayoutControlItem27.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(44, 0)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 15)
        Me.LayoutControlItem27.Size = New System.Drawing.Size(100, 53)
        Me.LayoutControlItem27.Text = "LayoutControlItem7"
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem27.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.LabelControl2
        Me.LayoutControlItem23.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(144, 0)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 15)
        Me.LayoutControlItem23.Size = New System.Drawing.Size(136, 53)
        Me.LayoutControlItem23.Text = "LayoutControlItem6"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(280, 0)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(1, 24)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(339, 53)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem32.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControlItem32.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LayoutControlItem32.Control = Me.btnSalvar
        Me.LayoutControlItem32.ControlAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.LayoutControlItem32.CustomizationFormText = "LayoutControlItem18"
        Me.LayoutControlItem32.Location = New System.Drawing.Point(773, 0)
        Me.LayoutControlItem32.MaxSize = New System.Drawing.Size(154, 0)
        Me.LayoutControlItem32.MinSize = New System.Drawing.Size(154, 44)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(154, 53)
        Me.LayoutControlItem32.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem32.Text = "LayoutControlItem18"
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem32.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.SimpleButton1
        Me.LayoutControlItem14.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        Me.LayoutControlItem14.Size = New System.Drawing.Size(44, 53)
        Me.LayoutControlItem14.Text = "LayoutControlItem8"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'lciPedidoLayout
        '
        Me.lciPedidoLayout.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciPedidoLayout.AppearanceItemCaption.Options.UseFont = True
        Me.lciPedidoLayout.Control = Me.cboLayoutPedido
        Me.lciPedidoLayout.Location = New System.Drawing.Point(0, 171)
        Me.lciPedidoLayout.MaxSize = New System.Drawing.Size(307, 32)
        Me.lciPedidoLayout.MinSize = New System.Drawing.Size(107, 24)
        Me.lciPedidoLayout.Name = "lciPedidoLayout"
        Me.lciPedidoLayout.Size = New System.Drawing.Size(927, 24)
        Me.lciPedidoLayout.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPedidoLayout.Text = "Layout Cabeçalho"
        Me.lciPedidoLayout.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciPedidoLayout.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciPedidoLayout.TextSize = New System.Drawing.Size(150, 20)
        Me.lciPedidoLayout.TextToControlDistance = 3
        '
        'lciLayoutExpedicao
        '
        Me.lciLayoutExpedicao.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciLayoutExpedicao.AppearanceItemCaption.Options.UseFont = True
        Me.lciLayoutExpedicao.Control = Me.cboLayoutExpedicao
        Me.lciLayoutExpedicao.Location = New System.Drawing.Point(0, 195)
        Me.lciLayoutExpedicao.MaxSize = New System.Drawing.Size(307, 24)
        Me.lciLayoutExpedicao.MinSize = New System.Drawing.Size(295, 24)
        Me.lciLayoutExpedicao.Name = "lciLayoutExpedicao"
        Me.lciLayoutExpedicao.Size = New System.Drawing.Size(927, 24)
        Me.lciLayoutExpedicao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciLayoutExpedicao.Text = "Layout Expedição"
        Me.lciLayoutExpedicao.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciLayoutExpedicao.TextSize = New System.Drawing.Size(150, 20)
        Me.lciLayoutExpedicao.TextToControlDistance = 3
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.chkTaxaCupomFiscalAcrescimo
        Me.LayoutControlItem1.Location = New System.Drawing.Point(219, 99)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(79, 23)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(347, 24)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Emitir Taxa como Acréscimo"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(209, 99)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(10, 20)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(1, 20)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.btnProvedor
        Me.LayoutControlItem18.Location = New System.Drawing.Point(619, 0)
        Me.LayoutControlItem18.MaxSize = New System.Drawing.Size(154, 0)
        Me.LayoutControlItem18.MinSize = New System.Drawing.Size(154, 26)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(154, 53)
        Me.LayoutControlItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'lciChkNaoDespacharMktpPace
        '
        Me.lciChkNaoDespacharMktpPace.Control = Me.chkNaoDespacharMktPlace
        Me.lciChkNaoDespacharMktpPace.Location = New System.Drawing.Point(0, 837)
        Me.lciChkNaoDespacharMktpPace.Name = "lciChkNaoDespacharMktpPace"
        Me.lciChkNaoDespacharMktpPace.Size = New System.Drawing.Size(927, 23)
        Me.lciChkNaoDespacharMktpPace.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkNaoDespacharMktpPace.TextVisible = False
        '
        'lciNaoControlaArea
        '
        Me.lciNaoControlaArea.Control = Me.chkNaoControlarAreaAtendimento
        Me.lciNaoControlaArea.Location = New System.Drawing.Point(0, 243)
        Me.lciNaoControlaArea.MaxSize = New System.Drawing.Size(0, 23)
        Me.lciNaoControlaArea.MinSize = New System.Drawing.Size(79, 23)
        Me.lciNaoControlaArea.Name = "lciNaoControlaArea"
        Me.lciNaoControlaArea.Size = New System.Drawing.Size(927, 23)
        Me.lciNaoControlaArea.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciNaoControlaArea.TextSize = New System.Drawing.Size(0, 0)
        Me.lciNaoControlaArea.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.chkPrecoZeroExpedicao
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 860)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(927, 23)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextVisible = False
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem33.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem33.Control = Me.cboLayoutListagemPedidos
        Me.LayoutControlItem33.Location = New System.Drawing.Point(0, 219)
        Me.LayoutControlItem33.MaxSize = New System.Drawing.Size(309, 0)
        Me.LayoutControlItem33.MinSize = New System.Drawing.Size(297, 24)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(927, 24)
        Me.LayoutControlItem33.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem33.Text = "Layout Listagem Pedidos F7"
        Me.LayoutControlItem33.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(150, 13)
        Me.LayoutControlItem33.TextToControlDistance = 5
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup3
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(881, 91)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3})
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(857, 45)
        '
        'TabbedControlGroup2
        '
        Me.TabbedControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup2.Name = "TabbedControlGroup2"
        Me.TabbedControlGroup2.SelectedTabPage = Me.LayoutControlGroup5
        Me.TabbedControlGroup2.SelectedTabPageIndex = 0
        Me.TabbedControlGroup2.Size = New System.Drawing.Size(881, 91)
        Me.TabbedControlGroup2.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup5})
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(857, 45)
        '
        'TabbedControlGroup3
        '
        Me.TabbedControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup3.Name = "TabbedControlGroup3"
        Me.TabbedControlGroup3.SelectedTabPage = Me.LayoutControlGroup6
        Me.TabbedControlGroup3.SelectedTabPageIndex = 0
        Me.TabbedControlGroup3.Size = New System.Drawing.Size(881, 91)
        Me.TabbedControlGroup3.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup6})
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(857, 45)
        '
        'frm_delivery
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Controls.Add(Me.LayoutControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frm_delivery"
        Me.ShowInTaskbar = False
        Me.Text = "frm_delivery"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.cboLayoutListagemPedidos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrecoZeroExpedicao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNaoControlarAreaAtendimento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboColunas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEtiquetaVias.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEtiquetaImpressora.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEtiquetaModelo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEtiqueta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNaoDespacharMktPlace.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTaxaCupomFiscalAcrescimo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboLayoutExpedicao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboLayoutPedido.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTipoComunicacaoExpedicao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbEspacamentoExpedicao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAtivarImpressoraCopiaExpedicao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBipImpressoraExpedicao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbEnderecoIpImpressoraExpedicao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbModeloImpressoraExpedicao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkManterTabelaSelecionada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTrabalharTabelaPreco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImprimirExpedicaoNaFinalizacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNaoImprimirExpedicaoNaExpedicao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImprimirExpedicaoNaBaixa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImprimirComprovanteMotoboy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTempoEntrega.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNaoExibirObs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCobrarPizzaPelaMaior.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtValorTaxa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbOpcaoTaxa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTempoLimiteAviso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbViasImpressoraExpedicao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbModeloImpressoraCopia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbViasImpressoraCopia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbEnderecoIpImpressoraCopia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBipImpressoraCopia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbEspacamentoCopia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTipoComunicacaoCopia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLayoutPedido2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblIpExpedicao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblIpCopia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciEtiquetadora, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciEtiquetaModelo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciEtiquetaImpressora, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciEtiquetaVias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPedidoLayout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLayoutExpedicao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkNaoDespacharMktpPace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNaoControlaArea, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
