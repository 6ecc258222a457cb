<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_teste_monitor
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.btnGerarToken = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPoolim = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAcknowledgment = New DevExpress.XtraEditors.SimpleButton()
        Me.btnReference = New DevExpress.XtraEditors.SimpleButton()
        Me.btnIntegration = New DevExpress.XtraEditors.SimpleButton()
        Me.btnConfirmation = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDispatch = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDelivery = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRejection = New DevExpress.XtraEditors.SimpleButton()
        Me.btnStatuses = New DevExpress.XtraEditors.SimpleButton()
        Me.btnStatusProtudo = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAlterarValorProduto = New DevExpress.XtraEditors.SimpleButton()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.taFuncoesIfood = New DevExpress.XtraTab.XtraTabPage()
        Me.tabProdutos = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.txtMaximoObrigatorio = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMinimoObrigatorio = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodigoGrupoObrigatrio = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.txtGrupoObrigatorio = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.txtDescricaoCategoria = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtOrdemCategoria = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodigoPdvCategoria = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCategoria = New DevExpress.XtraEditors.TextEdit()
        Me.btnCriaCategoria = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDescricao = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNomeProduto = New DevExpress.XtraEditors.TextEdit()
        Me.txtOrdem = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodigoPdv = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.btnCadastraItem = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExcluiItemApp = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEditaItem = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSincronizarCardapio = New DevExpress.XtraEditors.SimpleButton()
        Me.btnLinkarItemCategoria = New DevExpress.XtraEditors.SimpleButton()
        Me.btnLinkaGrupoOptionAoItem = New DevExpress.XtraEditors.SimpleButton()
        Me.btnLinkaItemGrupoOption = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDasfazLinkCategoriaAoItem = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCriarGrupoOption = New DevExpress.XtraEditors.SimpleButton()
        Me.btnListagemItensCategoria = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExcluirCategoria = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAlteraCategoria = New DevExpress.XtraEditors.SimpleButton()
        Me.btnListagemCategoria = New DevExpress.XtraEditors.SimpleButton()
        Me.tabEvraFen = New DevExpress.XtraTab.XtraTabPage()
        Me.btnEnvioNotaFiscal = New DevExpress.XtraEditors.SimpleButton()
        Me.btnBaixarPedidoApp = New DevExpress.XtraEditors.SimpleButton()
        Me.btnObterPedido = New DevExpress.XtraEditors.SimpleButton()
        Me.tabDeliveryDireto = New DevExpress.XtraTab.XtraTabPage()
        Me.btnMudaStatusDD = New DevExpress.XtraEditors.SimpleButton()
        Me.btnObterPedidoDD = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTokenDD = New DevExpress.XtraEditors.TextEdit()
        Me.btnListagemPedidos = New DevExpress.XtraEditors.SimpleButton()
        Me.grdControlLista = New DevExpress.XtraGrid.GridControl()
        Me.grdViewLista = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.taFuncoesIfood.SuspendLayout()
        Me.tabProdutos.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.txtMaximoObrigatorio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMinimoObrigatorio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoGrupoObrigatrio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrupoObrigatorio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.txtDescricaoCategoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOrdemCategoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoPdvCategoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCategoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtDescricao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomeProduto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOrdem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoPdv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabEvraFen.SuspendLayout()
        Me.tabDeliveryDireto.SuspendLayout()
        CType(Me.txtTokenDD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlLista, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewLista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnGerarToken
        '
        Me.btnGerarToken.Location = New System.Drawing.Point(29, 48)
        Me.btnGerarToken.Name = "btnGerarToken"
        Me.btnGerarToken.Size = New System.Drawing.Size(103, 32)
        Me.btnGerarToken.TabIndex = 0
        Me.btnGerarToken.Text = "GerarToken"
        '
        'btnPoolim
        '
        Me.btnPoolim.Location = New System.Drawing.Point(29, 86)
        Me.btnPoolim.Name = "btnPoolim"
        Me.btnPoolim.Size = New System.Drawing.Size(221, 32)
        Me.btnPoolim.TabIndex = 1
        Me.btnPoolim.Text = "Polling (Obtem a lista de Eventos)"
        '
        'btnAcknowledgment
        '
        Me.btnAcknowledgment.Location = New System.Drawing.Point(364, 95)
        Me.btnAcknowledgment.Name = "btnAcknowledgment"
        Me.btnAcknowledgment.Size = New System.Drawing.Size(221, 32)
        Me.btnAcknowledgment.TabIndex = 2
        Me.btnAcknowledgment.Text = "Acknowledgment (Limpa a Lista de Eventos)"
        '
        'btnReference
        '
        Me.btnReference.Location = New System.Drawing.Point(29, 134)
        Me.btnReference.Name = "btnReference"
        Me.btnReference.Size = New System.Drawing.Size(221, 32)
        Me.btnReference.TabIndex = 3
        Me.btnReference.Text = "Reference  (Obtem o detalhe do Pedido)"
        '
        'btnIntegration
        '
        Me.btnIntegration.Location = New System.Drawing.Point(29, 184)
        Me.btnIntegration.Name = "btnIntegration"
        Me.btnIntegration.Size = New System.Drawing.Size(304, 32)
        Me.btnIntegration.TabIndex = 4
        Me.btnIntegration.Text = "Integration  (Confirma com o Ifood a integração do Pedido)"
        '
        'btnConfirmation
        '
        Me.btnConfirmation.Location = New System.Drawing.Point(29, 234)
        Me.btnConfirmation.Name = "btnConfirmation"
        Me.btnConfirmation.Size = New System.Drawing.Size(237, 32)
        Me.btnConfirmation.TabIndex = 5
        Me.btnConfirmation.Text = "Confirmation (Confirma com o Ifood o pedido)"
        '
        'btnDispatch
        '
        Me.btnDispatch.Location = New System.Drawing.Point(29, 283)
        Me.btnDispatch.Name = "btnDispatch"
        Me.btnDispatch.Size = New System.Drawing.Size(237, 32)
        Me.btnDispatch.TabIndex = 6
        Me.btnDispatch.Text = "Dispatch (Confirma a saída do motoboy)"
        '
        'btnDelivery
        '
        Me.btnDelivery.Location = New System.Drawing.Point(364, 283)
        Me.btnDelivery.Name = "btnDelivery"
        Me.btnDelivery.Size = New System.Drawing.Size(237, 32)
        Me.btnDelivery.TabIndex = 7
        Me.btnDelivery.Text = "Delivery (A comida já foi entregue)"
        '
        'btnRejection
        '
        Me.btnRejection.Location = New System.Drawing.Point(364, 48)
        Me.btnRejection.Name = "btnRejection"
        Me.btnRejection.Size = New System.Drawing.Size(237, 32)
        Me.btnRejection.TabIndex = 8
        Me.btnRejection.Text = "Rejection (Rejeita o Pedido no Ifood)"
        '
        'btnStatuses
        '
        Me.btnStatuses.Location = New System.Drawing.Point(364, 242)
        Me.btnStatuses.Name = "btnStatuses"
        Me.btnStatuses.Size = New System.Drawing.Size(280, 32)
        Me.btnStatuses.TabIndex = 9
        Me.btnStatuses.Text = "Statuses (Muda o status da loja ABERTA OU FECHADA)"
        '
        'btnStatusProtudo
        '
        Me.btnStatusProtudo.Location = New System.Drawing.Point(364, 193)
        Me.btnStatusProtudo.Name = "btnStatusProtudo"
        Me.btnStatusProtudo.Size = New System.Drawing.Size(280, 32)
        Me.btnStatusProtudo.TabIndex = 10
        Me.btnStatusProtudo.Text = "StatusProtudo (Altera o status do produto)"
        '
        'btnAlterarValorProduto
        '
        Me.btnAlterarValorProduto.Location = New System.Drawing.Point(364, 143)
        Me.btnAlterarValorProduto.Name = "btnAlterarValorProduto"
        Me.btnAlterarValorProduto.Size = New System.Drawing.Size(280, 32)
        Me.btnAlterarValorProduto.TabIndex = 11
        Me.btnAlterarValorProduto.Text = "Altera valor Produto"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.taFuncoesIfood
        Me.XtraTabControl1.Size = New System.Drawing.Size(1371, 503)
        Me.XtraTabControl1.TabIndex = 12
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.taFuncoesIfood, Me.tabProdutos, Me.tabEvraFen, Me.tabDeliveryDireto})
        '
        'taFuncoesIfood
        '
        Me.taFuncoesIfood.Controls.Add(Me.btnGerarToken)
        Me.taFuncoesIfood.Controls.Add(Me.btnAlterarValorProduto)
        Me.taFuncoesIfood.Controls.Add(Me.btnPoolim)
        Me.taFuncoesIfood.Controls.Add(Me.btnStatusProtudo)
        Me.taFuncoesIfood.Controls.Add(Me.btnAcknowledgment)
        Me.taFuncoesIfood.Controls.Add(Me.btnStatuses)
        Me.taFuncoesIfood.Controls.Add(Me.btnReference)
        Me.taFuncoesIfood.Controls.Add(Me.btnRejection)
        Me.taFuncoesIfood.Controls.Add(Me.btnIntegration)
        Me.taFuncoesIfood.Controls.Add(Me.btnDelivery)
        Me.taFuncoesIfood.Controls.Add(Me.btnConfirmation)
        Me.taFuncoesIfood.Controls.Add(Me.btnDispatch)
        Me.taFuncoesIfood.Name = "taFuncoesIfood"
        Me.taFuncoesIfood.Size = New System.Drawing.Size(1365, 475)
        Me.taFuncoesIfood.Text = "Funções IFood"
        '
        'tabProdutos
        '
        Me.tabProdutos.Controls.Add(Me.GroupControl3)
        Me.tabProdutos.Controls.Add(Me.GroupControl2)
        Me.tabProdutos.Controls.Add(Me.GroupControl1)
        Me.tabProdutos.Controls.Add(Me.btnExcluiItemApp)
        Me.tabProdutos.Controls.Add(Me.btnEditaItem)
        Me.tabProdutos.Controls.Add(Me.btnSincronizarCardapio)
        Me.tabProdutos.Controls.Add(Me.btnLinkarItemCategoria)
        Me.tabProdutos.Controls.Add(Me.btnLinkaGrupoOptionAoItem)
        Me.tabProdutos.Controls.Add(Me.btnLinkaItemGrupoOption)
        Me.tabProdutos.Controls.Add(Me.btnDasfazLinkCategoriaAoItem)
        Me.tabProdutos.Controls.Add(Me.btnCriarGrupoOption)
        Me.tabProdutos.Controls.Add(Me.btnListagemItensCategoria)
        Me.tabProdutos.Controls.Add(Me.btnExcluirCategoria)
        Me.tabProdutos.Controls.Add(Me.btnAlteraCategoria)
        Me.tabProdutos.Controls.Add(Me.btnListagemCategoria)
        Me.tabProdutos.Name = "tabProdutos"
        Me.tabProdutos.Size = New System.Drawing.Size(1365, 475)
        Me.tabProdutos.Text = "Produtos"
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.txtMaximoObrigatorio)
        Me.GroupControl3.Controls.Add(Me.LabelControl12)
        Me.GroupControl3.Controls.Add(Me.txtMinimoObrigatorio)
        Me.GroupControl3.Controls.Add(Me.LabelControl11)
        Me.GroupControl3.Controls.Add(Me.txtCodigoGrupoObrigatrio)
        Me.GroupControl3.Controls.Add(Me.LabelControl9)
        Me.GroupControl3.Controls.Add(Me.txtGrupoObrigatorio)
        Me.GroupControl3.Controls.Add(Me.LabelControl10)
        Me.GroupControl3.Location = New System.Drawing.Point(635, 30)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(389, 109)
        Me.GroupControl3.TabIndex = 24
        Me.GroupControl3.Text = "Grupo Obrigatorio"
        '
        'txtMaximoObrigatorio
        '
        Me.txtMaximoObrigatorio.EditValue = "1"
        Me.txtMaximoObrigatorio.Location = New System.Drawing.Point(125, 78)
        Me.txtMaximoObrigatorio.Name = "txtMaximoObrigatorio"
        Me.txtMaximoObrigatorio.Size = New System.Drawing.Size(100, 20)
        Me.txtMaximoObrigatorio.TabIndex = 14
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(125, 62)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl12.TabIndex = 15
        Me.LabelControl12.Text = "Maximo"
        '
        'txtMinimoObrigatorio
        '
        Me.txtMinimoObrigatorio.EditValue = "1"
        Me.txtMinimoObrigatorio.Location = New System.Drawing.Point(19, 78)
        Me.txtMinimoObrigatorio.Name = "txtMinimoObrigatorio"
        Me.txtMinimoObrigatorio.Size = New System.Drawing.Size(100, 20)
        Me.txtMinimoObrigatorio.TabIndex = 12
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(19, 62)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(32, 13)
        Me.LabelControl11.TabIndex = 13
        Me.LabelControl11.Text = "Minimo"
        '
        'txtCodigoGrupoObrigatrio
        '
        Me.txtCodigoGrupoObrigatrio.EditValue = "GRUPO100"
        Me.txtCodigoGrupoObrigatrio.Location = New System.Drawing.Point(19, 40)
        Me.txtCodigoGrupoObrigatrio.Name = "txtCodigoGrupoObrigatrio"
        Me.txtCodigoGrupoObrigatrio.Size = New System.Drawing.Size(100, 20)
        Me.txtCodigoGrupoObrigatrio.TabIndex = 10
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(19, 24)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(65, 13)
        Me.LabelControl9.TabIndex = 11
        Me.LabelControl9.Text = "Código Grupo"
        '
        'txtGrupoObrigatorio
        '
        Me.txtGrupoObrigatorio.EditValue = "Escolha o Ponto"
        Me.txtGrupoObrigatorio.Location = New System.Drawing.Point(125, 40)
        Me.txtGrupoObrigatorio.Name = "txtGrupoObrigatorio"
        Me.txtGrupoObrigatorio.Size = New System.Drawing.Size(194, 20)
        Me.txtGrupoObrigatorio.TabIndex = 8
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(125, 22)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl10.TabIndex = 9
        Me.LabelControl10.Text = "Grupo"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.txtDescricaoCategoria)
        Me.GroupControl2.Controls.Add(Me.LabelControl8)
        Me.GroupControl2.Controls.Add(Me.txtOrdemCategoria)
        Me.GroupControl2.Controls.Add(Me.LabelControl7)
        Me.GroupControl2.Controls.Add(Me.txtCodigoPdvCategoria)
        Me.GroupControl2.Controls.Add(Me.LabelControl5)
        Me.GroupControl2.Controls.Add(Me.txtCategoria)
        Me.GroupControl2.Controls.Add(Me.btnCriaCategoria)
        Me.GroupControl2.Controls.Add(Me.LabelControl1)
        Me.GroupControl2.Location = New System.Drawing.Point(11, 17)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(372, 155)
        Me.GroupControl2.TabIndex = 23
        Me.GroupControl2.Text = "Categoria"
        '
        'txtDescricaoCategoria
        '
        Me.txtDescricaoCategoria.EditValue = "Descrição da Categoria"
        Me.txtDescricaoCategoria.Location = New System.Drawing.Point(19, 91)
        Me.txtDescricaoCategoria.Name = "txtDescricaoCategoria"
        Me.txtDescricaoCategoria.Size = New System.Drawing.Size(348, 20)
        Me.txtDescricaoCategoria.TabIndex = 10
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(19, 75)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(111, 13)
        Me.LabelControl8.TabIndex = 11
        Me.LabelControl8.Text = "Descrição da Categoria"
        '
        'txtOrdemCategoria
        '
        Me.txtOrdemCategoria.EditValue = "0"
        Me.txtOrdemCategoria.Location = New System.Drawing.Point(124, 53)
        Me.txtOrdemCategoria.Name = "txtOrdemCategoria"
        Me.txtOrdemCategoria.Size = New System.Drawing.Size(43, 20)
        Me.txtOrdemCategoria.TabIndex = 8
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(124, 34)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(32, 13)
        Me.LabelControl7.TabIndex = 9
        Me.LabelControl7.Text = "Ordem"
        '
        'txtCodigoPdvCategoria
        '
        Me.txtCodigoPdvCategoria.EditValue = "CAT1234"
        Me.txtCodigoPdvCategoria.Location = New System.Drawing.Point(16, 53)
        Me.txtCodigoPdvCategoria.Name = "txtCodigoPdvCategoria"
        Me.txtCodigoPdvCategoria.Size = New System.Drawing.Size(100, 20)
        Me.txtCodigoPdvCategoria.TabIndex = 6
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(16, 35)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl5.TabIndex = 7
        Me.LabelControl5.Text = "Código PDV"
        '
        'txtCategoria
        '
        Me.txtCategoria.EditValue = "Burgues"
        Me.txtCategoria.Location = New System.Drawing.Point(173, 53)
        Me.txtCategoria.Name = "txtCategoria"
        Me.txtCategoria.Size = New System.Drawing.Size(194, 20)
        Me.txtCategoria.TabIndex = 3
        '
        'btnCriaCategoria
        '
        Me.btnCriaCategoria.Location = New System.Drawing.Point(122, 117)
        Me.btnCriaCategoria.Name = "btnCriaCategoria"
        Me.btnCriaCategoria.Size = New System.Drawing.Size(99, 23)
        Me.btnCriaCategoria.TabIndex = 2
        Me.btnCriaCategoria.Text = "Cria Categoria"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(173, 34)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl1.TabIndex = 5
        Me.LabelControl1.Text = "Categoria"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.LabelControl6)
        Me.GroupControl1.Controls.Add(Me.txtDescricao)
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Controls.Add(Me.txtNomeProduto)
        Me.GroupControl1.Controls.Add(Me.txtOrdem)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.txtCodigoPdv)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.btnCadastraItem)
        Me.GroupControl1.Location = New System.Drawing.Point(11, 178)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(372, 165)
        Me.GroupControl1.TabIndex = 22
        Me.GroupControl1.Text = "Item"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(16, 71)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl6.TabIndex = 26
        Me.LabelControl6.Text = "Descrição"
        '
        'txtDescricao
        '
        Me.txtDescricao.EditValue = "Descrição do Produto na venda"
        Me.txtDescricao.Location = New System.Drawing.Point(16, 87)
        Me.txtDescricao.Name = "txtDescricao"
        Me.txtDescricao.Size = New System.Drawing.Size(351, 20)
        Me.txtDescricao.TabIndex = 25
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(153, 27)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(68, 13)
        Me.LabelControl4.TabIndex = 22
        Me.LabelControl4.Text = "Nome Produto"
        '
        'txtNomeProduto
        '
        Me.txtNomeProduto.EditValue = "Produto Teste"
        Me.txtNomeProduto.Location = New System.Drawing.Point(153, 43)
        Me.txtNomeProduto.Name = "txtNomeProduto"
        Me.txtNomeProduto.Size = New System.Drawing.Size(214, 20)
        Me.txtNomeProduto.TabIndex = 21
        '
        'txtOrdem
        '
        Me.txtOrdem.EditValue = "0"
        Me.txtOrdem.Location = New System.Drawing.Point(19, 136)
        Me.txtOrdem.Name = "txtOrdem"
        Me.txtOrdem.Size = New System.Drawing.Size(43, 20)
        Me.txtOrdem.TabIndex = 4
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(19, 117)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(32, 13)
        Me.LabelControl2.TabIndex = 6
        Me.LabelControl2.Text = "Ordem"
        '
        'txtCodigoPdv
        '
        Me.txtCodigoPdv.EditValue = "4500"
        Me.txtCodigoPdv.Location = New System.Drawing.Point(16, 43)
        Me.txtCodigoPdv.Name = "txtCodigoPdv"
        Me.txtCodigoPdv.Size = New System.Drawing.Size(131, 20)
        Me.txtCodigoPdv.TabIndex = 7
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(18, 27)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl3.TabIndex = 8
        Me.LabelControl3.Text = "Código PDV"
        '
        'btnCadastraItem
        '
        Me.btnCadastraItem.Location = New System.Drawing.Point(121, 136)
        Me.btnCadastraItem.Name = "btnCadastraItem"
        Me.btnCadastraItem.Size = New System.Drawing.Size(99, 20)
        Me.btnCadastraItem.TabIndex = 12
        Me.btnCadastraItem.Text = "Grava/Edita Item"
        '
        'btnExcluiItemApp
        '
        Me.btnExcluiItemApp.Location = New System.Drawing.Point(389, 189)
        Me.btnExcluiItemApp.Name = "btnExcluiItemApp"
        Me.btnExcluiItemApp.Size = New System.Drawing.Size(100, 20)
        Me.btnExcluiItemApp.TabIndex = 20
        Me.btnExcluiItemApp.Text = "Exclui Item"
        '
        'btnEditaItem
        '
        Me.btnEditaItem.Location = New System.Drawing.Point(357, 438)
        Me.btnEditaItem.Name = "btnEditaItem"
        Me.btnEditaItem.Size = New System.Drawing.Size(167, 32)
        Me.btnEditaItem.TabIndex = 19
        Me.btnEditaItem.Text = "Edita Item"
        '
        'btnSincronizarCardapio
        '
        Me.btnSincronizarCardapio.Location = New System.Drawing.Point(876, 438)
        Me.btnSincronizarCardapio.Name = "btnSincronizarCardapio"
        Me.btnSincronizarCardapio.Size = New System.Drawing.Size(167, 32)
        Me.btnSincronizarCardapio.TabIndex = 18
        Me.btnSincronizarCardapio.Text = "Sincronizar Cardápio"
        '
        'btnLinkarItemCategoria
        '
        Me.btnLinkarItemCategoria.Location = New System.Drawing.Point(389, 30)
        Me.btnLinkarItemCategoria.Name = "btnLinkarItemCategoria"
        Me.btnLinkarItemCategoria.Size = New System.Drawing.Size(140, 20)
        Me.btnLinkarItemCategoria.TabIndex = 14
        Me.btnLinkarItemCategoria.Text = "Linkar Categoria Ao Item"
        '
        'btnLinkaGrupoOptionAoItem
        '
        Me.btnLinkaGrupoOptionAoItem.Location = New System.Drawing.Point(1030, 101)
        Me.btnLinkaGrupoOptionAoItem.Name = "btnLinkaGrupoOptionAoItem"
        Me.btnLinkaGrupoOptionAoItem.Size = New System.Drawing.Size(167, 27)
        Me.btnLinkaGrupoOptionAoItem.TabIndex = 17
        Me.btnLinkaGrupoOptionAoItem.Text = "Linka Group Option ao Item Pai"
        '
        'btnLinkaItemGrupoOption
        '
        Me.btnLinkaItemGrupoOption.Location = New System.Drawing.Point(1030, 70)
        Me.btnLinkaItemGrupoOption.Name = "btnLinkaItemGrupoOption"
        Me.btnLinkaItemGrupoOption.Size = New System.Drawing.Size(151, 25)
        Me.btnLinkaItemGrupoOption.TabIndex = 16
        Me.btnLinkaItemGrupoOption.Text = "Linka Item ao Grupo Option"
        '
        'btnDasfazLinkCategoriaAoItem
        '
        Me.btnDasfazLinkCategoriaAoItem.Location = New System.Drawing.Point(389, 56)
        Me.btnDasfazLinkCategoriaAoItem.Name = "btnDasfazLinkCategoriaAoItem"
        Me.btnDasfazLinkCategoriaAoItem.Size = New System.Drawing.Size(172, 20)
        Me.btnDasfazLinkCategoriaAoItem.TabIndex = 15
        Me.btnDasfazLinkCategoriaAoItem.Text = "Dasfaz Link Categoria Ao Item"
        '
        'btnCriarGrupoOption
        '
        Me.btnCriarGrupoOption.Location = New System.Drawing.Point(1030, 42)
        Me.btnCriarGrupoOption.Name = "btnCriarGrupoOption"
        Me.btnCriarGrupoOption.Size = New System.Drawing.Size(112, 22)
        Me.btnCriarGrupoOption.TabIndex = 13
        Me.btnCriarGrupoOption.Text = "Criar Grupo Option"
        '
        'btnListagemItensCategoria
        '
        Me.btnListagemItensCategoria.Location = New System.Drawing.Point(11, 438)
        Me.btnListagemItensCategoria.Name = "btnListagemItensCategoria"
        Me.btnListagemItensCategoria.Size = New System.Drawing.Size(167, 32)
        Me.btnListagemItensCategoria.TabIndex = 11
        Me.btnListagemItensCategoria.Text = "Listagem Itens da Categoria"
        '
        'btnExcluirCategoria
        '
        Me.btnExcluirCategoria.Location = New System.Drawing.Point(530, 438)
        Me.btnExcluirCategoria.Name = "btnExcluirCategoria"
        Me.btnExcluirCategoria.Size = New System.Drawing.Size(167, 32)
        Me.btnExcluirCategoria.TabIndex = 10
        Me.btnExcluirCategoria.Text = "Excluir Categoria"
        '
        'btnAlteraCategoria
        '
        Me.btnAlteraCategoria.Location = New System.Drawing.Point(703, 438)
        Me.btnAlteraCategoria.Name = "btnAlteraCategoria"
        Me.btnAlteraCategoria.Size = New System.Drawing.Size(167, 32)
        Me.btnAlteraCategoria.TabIndex = 9
        Me.btnAlteraCategoria.Text = "Alterar Categoria"
        '
        'btnListagemCategoria
        '
        Me.btnListagemCategoria.Location = New System.Drawing.Point(184, 438)
        Me.btnListagemCategoria.Name = "btnListagemCategoria"
        Me.btnListagemCategoria.Size = New System.Drawing.Size(167, 32)
        Me.btnListagemCategoria.TabIndex = 1
        Me.btnListagemCategoria.Text = "Listagem Todas as Categorias"
        '
        'tabEvraFen
        '
        Me.tabEvraFen.Controls.Add(Me.btnEnvioNotaFiscal)
        Me.tabEvraFen.Controls.Add(Me.btnBaixarPedidoApp)
        Me.tabEvraFen.Controls.Add(Me.btnObterPedido)
        Me.tabEvraFen.Name = "tabEvraFen"
        Me.tabEvraFen.Size = New System.Drawing.Size(1365, 475)
        Me.tabEvraFen.Text = "EvraFen App"
        '
        'btnEnvioNotaFiscal
        '
        Me.btnEnvioNotaFiscal.Location = New System.Drawing.Point(11, 140)
        Me.btnEnvioNotaFiscal.Name = "btnEnvioNotaFiscal"
        Me.btnEnvioNotaFiscal.Size = New System.Drawing.Size(103, 32)
        Me.btnEnvioNotaFiscal.TabIndex = 3
        Me.btnEnvioNotaFiscal.Text = "Envio Nota Fiscal"
        '
        'btnBaixarPedidoApp
        '
        Me.btnBaixarPedidoApp.Location = New System.Drawing.Point(11, 74)
        Me.btnBaixarPedidoApp.Name = "btnBaixarPedidoApp"
        Me.btnBaixarPedidoApp.Size = New System.Drawing.Size(103, 32)
        Me.btnBaixarPedidoApp.TabIndex = 2
        Me.btnBaixarPedidoApp.Text = "Baixar Pedido"
        '
        'btnObterPedido
        '
        Me.btnObterPedido.Location = New System.Drawing.Point(11, 24)
        Me.btnObterPedido.Name = "btnObterPedido"
        Me.btnObterPedido.Size = New System.Drawing.Size(103, 32)
        Me.btnObterPedido.TabIndex = 1
        Me.btnObterPedido.Text = "Obter Pedido"
        '
        'tabDeliveryDireto
        '
        Me.tabDeliveryDireto.Controls.Add(Me.btnMudaStatusDD)
        Me.tabDeliveryDireto.Controls.Add(Me.btnObterPedidoDD)
        Me.tabDeliveryDireto.Controls.Add(Me.LabelControl13)
        Me.tabDeliveryDireto.Controls.Add(Me.txtTokenDD)
        Me.tabDeliveryDireto.Controls.Add(Me.btnListagemPedidos)
        Me.tabDeliveryDireto.Name = "tabDeliveryDireto"
        Me.tabDeliveryDireto.Size = New System.Drawing.Size(1365, 475)
        Me.tabDeliveryDireto.Text = "Delivery Direto"
        '
        'btnMudaStatusDD
        '
        Me.btnMudaStatusDD.Location = New System.Drawing.Point(21, 124)
        Me.btnMudaStatusDD.Name = "btnMudaStatusDD"
        Me.btnMudaStatusDD.Size = New System.Drawing.Size(117, 31)
        Me.btnMudaStatusDD.TabIndex = 4
        Me.btnMudaStatusDD.Text = "Mudar Status"
        '
        'btnObterPedidoDD
        '
        Me.btnObterPedidoDD.Location = New System.Drawing.Point(21, 78)
        Me.btnObterPedidoDD.Name = "btnObterPedidoDD"
        Me.btnObterPedidoDD.Size = New System.Drawing.Size(117, 31)
        Me.btnObterPedidoDD.TabIndex = 3
        Me.btnObterPedidoDD.Text = "Obter Pedido"
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(144, 24)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl13.TabIndex = 2
        Me.LabelControl13.Text = "Token"
        '
        'txtTokenDD
        '
        Me.txtTokenDD.EditValue = "SEU_TOKEN_DELIVERY_DIRETO"
        Me.txtTokenDD.Location = New System.Drawing.Point(144, 43)
        Me.txtTokenDD.Name = "txtTokenDD"
        Me.txtTokenDD.Size = New System.Drawing.Size(224, 20)
        Me.txtTokenDD.TabIndex = 1
        '
        'btnListagemPedidos
        '
        Me.btnListagemPedidos.Location = New System.Drawing.Point(21, 32)
        Me.btnListagemPedidos.Name = "btnListagemPedidos"
        Me.btnListagemPedidos.Size = New System.Drawing.Size(117, 31)
        Me.btnListagemPedidos.TabIndex = 0
        Me.btnListagemPedidos.Text = "Listagem de Pedidos"
        '
        'grdControlLista
        '
        Me.grdControlLista.Location = New System.Drawing.Point(1, 508)
        Me.grdControlLista.MainView = Me.grdViewLista
        Me.grdControlLista.Name = "grdControlLista"
        Me.grdControlLista.Size = New System.Drawing.Size(1358, 313)
        Me.grdControlLista.TabIndex = 13
        Me.grdControlLista.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewLista})
        '
        'grdViewLista
        '
        Me.grdViewLista.GridControl = Me.grdControlLista
        Me.grdViewLista.Name = "grdViewLista"
        '
        'frm_teste_monitor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1370, 749)
        Me.Controls.Add(Me.grdControlLista)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Name = "frm_teste_monitor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Teste de Funções"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.taFuncoesIfood.ResumeLayout(False)
        Me.tabProdutos.ResumeLayout(False)
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.txtMaximoObrigatorio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMinimoObrigatorio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoGrupoObrigatrio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrupoObrigatorio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.txtDescricaoCategoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOrdemCategoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoPdvCategoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCategoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txtDescricao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomeProduto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOrdem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoPdv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabEvraFen.ResumeLayout(False)
        Me.tabDeliveryDireto.ResumeLayout(False)
        Me.tabDeliveryDireto.PerformLayout()
        CType(Me.txtTokenDD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlLista, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewLista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnGerarToken As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPoolim As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAcknowledgment As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnReference As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnIntegration As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnConfirmation As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDispatch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDelivery As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRejection As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnStatuses As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnStatusProtudo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAlterarValorProduto As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents taFuncoesIfood As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tabProdutos As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents btnListagemCategoria As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdControlLista As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewLista As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOrdem As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCategoria As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnCriaCategoria As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCodigoPdv As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnAlteraCategoria As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnExcluirCategoria As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnListagemItensCategoria As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCadastraItem As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCriarGrupoOption As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnLinkarItemCategoria As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDasfazLinkCategoriaAoItem As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnLinkaItemGrupoOption As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnLinkaGrupoOptionAoItem As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSincronizarCardapio As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEditaItem As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnExcluiItemApp As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtNomeProduto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDescricao As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtOrdemCategoria As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCodigoPdvCategoria As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDescricaoCategoria As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtCodigoGrupoObrigatrio As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtGrupoObrigatorio As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMaximoObrigatorio As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMinimoObrigatorio As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tabEvraFen As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents btnObterPedido As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnBaixarPedidoApp As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEnvioNotaFiscal As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tabDeliveryDireto As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTokenDD As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnListagemPedidos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMudaStatusDD As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnObterPedidoDD As DevExpress.XtraEditors.SimpleButton
End Class
