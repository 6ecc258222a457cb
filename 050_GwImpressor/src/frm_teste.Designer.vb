<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_teste
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.tabNFCe = New DevExpress.XtraTab.XtraTabControl()
        Me.tabImpressor = New DevExpress.XtraTab.XtraTabPage()
        Me.btnGavetaDinheiro = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTabletProducaoTeste = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTabletCaixaTeste = New DevExpress.XtraEditors.SimpleButton()
        Me.btnMTProducaoTeste = New DevExpress.XtraEditors.SimpleButton()
        Me.btnMtCaixaTeste = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTesteProducaoCaixa = New DevExpress.XtraEditors.SimpleButton()
        Me.btnImprimiPaginaTeste = New DevExpress.XtraEditors.SimpleButton()
        Me.tabImpressaoGeral = New DevExpress.XtraTab.XtraTabPage()
        Me.btnPreConta = New DevExpress.XtraEditors.SimpleButton()
        Me.btnImpressaoGeral = New DevExpress.XtraEditors.SimpleButton()
        Me.tabPedidos = New DevExpress.XtraTab.XtraTabPage()
        Me.btnPedidoBalcao = New DevExpress.XtraEditors.SimpleButton()
        Me.tabGerenciador = New DevExpress.XtraTab.XtraTabPage()
        Me.btnVerificaPendenciaPendido = New DevExpress.XtraEditors.SimpleButton()
        Me.btnGravaGerenciador = New DevExpress.XtraEditors.SimpleButton()
        Me.tabFechamento = New DevExpress.XtraTab.XtraTabPage()
        Me.btnGeraFechamento = New DevExpress.XtraEditors.SimpleButton()
        Me.tabNFCeEmissor = New DevExpress.XtraTab.XtraTabPage()
        Me.btnEmitirNFCe = New DevExpress.XtraEditors.SimpleButton()
        Me.tabDelivery = New DevExpress.XtraTab.XtraTabPage()
        Me.btnDeliveryPedido = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDeliveryExpedicao = New DevExpress.XtraEditors.SimpleButton()
        Me.tabEtiqueta = New DevExpress.XtraTab.XtraTabPage()
        Me.btnImprimirEtiqueta = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.tabNFCe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabNFCe.SuspendLayout()
        Me.tabImpressor.SuspendLayout()
        Me.tabImpressaoGeral.SuspendLayout()
        Me.tabPedidos.SuspendLayout()
        Me.tabGerenciador.SuspendLayout()
        Me.tabFechamento.SuspendLayout()
        Me.tabNFCeEmissor.SuspendLayout()
        Me.tabDelivery.SuspendLayout()
        Me.tabEtiqueta.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabNFCe
        '
        Me.tabNFCe.Location = New System.Drawing.Point(12, 240)
        Me.tabNFCe.Name = "tabNFCe"
        Me.tabNFCe.SelectedTabPage = Me.tabImpressor
        Me.tabNFCe.Size = New System.Drawing.Size(900, 422)
        Me.tabNFCe.TabIndex = 0
        Me.tabNFCe.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabImpressor, Me.tabImpressaoGeral, Me.tabPedidos, Me.tabGerenciador, Me.tabFechamento, Me.tabNFCeEmissor, Me.tabDelivery, Me.tabEtiqueta})
        '
        'tabImpressor
        '
        Me.tabImpressor.Controls.Add(Me.btnGavetaDinheiro)
        Me.tabImpressor.Controls.Add(Me.btnTabletProducaoTeste)
        Me.tabImpressor.Controls.Add(Me.btnTabletCaixaTeste)
        Me.tabImpressor.Controls.Add(Me.btnMTProducaoTeste)
        Me.tabImpressor.Controls.Add(Me.btnMtCaixaTeste)
        Me.tabImpressor.Controls.Add(Me.btnTesteProducaoCaixa)
        Me.tabImpressor.Controls.Add(Me.btnImprimiPaginaTeste)
        Me.tabImpressor.Name = "tabImpressor"
        Me.tabImpressor.Size = New System.Drawing.Size(894, 394)
        Me.tabImpressor.Text = "Impressor"
        '
        'btnGavetaDinheiro
        '
        Me.btnGavetaDinheiro.Location = New System.Drawing.Point(12, 122)
        Me.btnGavetaDinheiro.Name = "btnGavetaDinheiro"
        Me.btnGavetaDinheiro.Size = New System.Drawing.Size(122, 39)
        Me.btnGavetaDinheiro.TabIndex = 6
        Me.btnGavetaDinheiro.Text = "Gaveta Dinheiro"
        '
        'btnTabletProducaoTeste
        '
        Me.btnTabletProducaoTeste.Location = New System.Drawing.Point(297, 68)
        Me.btnTabletProducaoTeste.Name = "btnTabletProducaoTeste"
        Me.btnTabletProducaoTeste.Size = New System.Drawing.Size(122, 39)
        Me.btnTabletProducaoTeste.TabIndex = 5
        Me.btnTabletProducaoTeste.Text = "TABLET Produção" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Teste"
        '
        'btnTabletCaixaTeste
        '
        Me.btnTabletCaixaTeste.Location = New System.Drawing.Point(297, 14)
        Me.btnTabletCaixaTeste.Name = "btnTabletCaixaTeste"
        Me.btnTabletCaixaTeste.Size = New System.Drawing.Size(122, 39)
        Me.btnTabletCaixaTeste.TabIndex = 4
        Me.btnTabletCaixaTeste.Text = "TABLET Caixa" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Teste"
        '
        'btnMTProducaoTeste
        '
        Me.btnMTProducaoTeste.Location = New System.Drawing.Point(157, 68)
        Me.btnMTProducaoTeste.Name = "btnMTProducaoTeste"
        Me.btnMTProducaoTeste.Size = New System.Drawing.Size(122, 39)
        Me.btnMTProducaoTeste.TabIndex = 3
        Me.btnMTProducaoTeste.Text = "MT Produção" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Teste"
        '
        'btnMtCaixaTeste
        '
        Me.btnMtCaixaTeste.Location = New System.Drawing.Point(157, 14)
        Me.btnMtCaixaTeste.Name = "btnMtCaixaTeste"
        Me.btnMtCaixaTeste.Size = New System.Drawing.Size(122, 39)
        Me.btnMtCaixaTeste.TabIndex = 2
        Me.btnMtCaixaTeste.Text = "MT Caixa" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Teste"
        '
        'btnTesteProducaoCaixa
        '
        Me.btnTesteProducaoCaixa.Location = New System.Drawing.Point(12, 68)
        Me.btnTesteProducaoCaixa.Name = "btnTesteProducaoCaixa"
        Me.btnTesteProducaoCaixa.Size = New System.Drawing.Size(122, 39)
        Me.btnTesteProducaoCaixa.TabIndex = 1
        Me.btnTesteProducaoCaixa.Text = "Imprimir Pagina " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Produção Teste CAIXA"
        '
        'btnImprimiPaginaTeste
        '
        Me.btnImprimiPaginaTeste.Location = New System.Drawing.Point(12, 14)
        Me.btnImprimiPaginaTeste.Name = "btnImprimiPaginaTeste"
        Me.btnImprimiPaginaTeste.Size = New System.Drawing.Size(122, 39)
        Me.btnImprimiPaginaTeste.TabIndex = 0
        Me.btnImprimiPaginaTeste.Text = "Imprimir Pagina " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "de Teste CAIXA"
        '
        'tabImpressaoGeral
        '
        Me.tabImpressaoGeral.Controls.Add(Me.btnPreConta)
        Me.tabImpressaoGeral.Controls.Add(Me.btnImpressaoGeral)
        Me.tabImpressaoGeral.Name = "tabImpressaoGeral"
        Me.tabImpressaoGeral.Size = New System.Drawing.Size(894, 394)
        Me.tabImpressaoGeral.Text = "Impressão Geral"
        '
        'btnPreConta
        '
        Me.btnPreConta.Location = New System.Drawing.Point(12, 69)
        Me.btnPreConta.Name = "btnPreConta"
        Me.btnPreConta.Size = New System.Drawing.Size(122, 39)
        Me.btnPreConta.TabIndex = 8
        Me.btnPreConta.Text = "Pré Conta"
        '
        'btnImpressaoGeral
        '
        Me.btnImpressaoGeral.Location = New System.Drawing.Point(12, 13)
        Me.btnImpressaoGeral.Name = "btnImpressaoGeral"
        Me.btnImpressaoGeral.Size = New System.Drawing.Size(122, 39)
        Me.btnImpressaoGeral.TabIndex = 7
        Me.btnImpressaoGeral.Text = "Impressão Geral"
        '
        'tabPedidos
        '
        Me.tabPedidos.Controls.Add(Me.btnPedidoBalcao)
        Me.tabPedidos.Name = "tabPedidos"
        Me.tabPedidos.Size = New System.Drawing.Size(894, 394)
        Me.tabPedidos.Text = "Pedidos"
        '
        'btnPedidoBalcao
        '
        Me.btnPedidoBalcao.Location = New System.Drawing.Point(12, 13)
        Me.btnPedidoBalcao.Name = "btnPedidoBalcao"
        Me.btnPedidoBalcao.Size = New System.Drawing.Size(122, 39)
        Me.btnPedidoBalcao.TabIndex = 8
        Me.btnPedidoBalcao.Text = "Pedido Balcão"
        '
        'tabGerenciador
        '
        Me.tabGerenciador.Controls.Add(Me.btnVerificaPendenciaPendido)
        Me.tabGerenciador.Controls.Add(Me.btnGravaGerenciador)
        Me.tabGerenciador.Name = "tabGerenciador"
        Me.tabGerenciador.Size = New System.Drawing.Size(894, 394)
        Me.tabGerenciador.Text = "Gerenciador"
        '
        'btnVerificaPendenciaPendido
        '
        Me.btnVerificaPendenciaPendido.Location = New System.Drawing.Point(14, 71)
        Me.btnVerificaPendenciaPendido.Name = "btnVerificaPendenciaPendido"
        Me.btnVerificaPendenciaPendido.Size = New System.Drawing.Size(122, 39)
        Me.btnVerificaPendenciaPendido.TabIndex = 6
        Me.btnVerificaPendenciaPendido.Text = "Verifica Pendencia" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pedido"
        '
        'btnGravaGerenciador
        '
        Me.btnGravaGerenciador.Location = New System.Drawing.Point(14, 16)
        Me.btnGravaGerenciador.Name = "btnGravaGerenciador"
        Me.btnGravaGerenciador.Size = New System.Drawing.Size(122, 39)
        Me.btnGravaGerenciador.TabIndex = 5
        Me.btnGravaGerenciador.Text = "Grava Gerenciador"
        '
        'tabFechamento
        '
        Me.tabFechamento.Controls.Add(Me.btnGeraFechamento)
        Me.tabFechamento.Name = "tabFechamento"
        Me.tabFechamento.Size = New System.Drawing.Size(894, 394)
        Me.tabFechamento.Text = "Fechamento"
        '
        'btnGeraFechamento
        '
        Me.btnGeraFechamento.Location = New System.Drawing.Point(16, 19)
        Me.btnGeraFechamento.Name = "btnGeraFechamento"
        Me.btnGeraFechamento.Size = New System.Drawing.Size(122, 39)
        Me.btnGeraFechamento.TabIndex = 7
        Me.btnGeraFechamento.Text = "Gera Fechamento"
        '
        'tabNFCeEmissor
        '
        Me.tabNFCeEmissor.Controls.Add(Me.btnEmitirNFCe)
        Me.tabNFCeEmissor.Name = "tabNFCeEmissor"
        Me.tabNFCeEmissor.Size = New System.Drawing.Size(894, 394)
        Me.tabNFCeEmissor.Text = "NFCe"
        '
        'btnEmitirNFCe
        '
        Me.btnEmitirNFCe.Location = New System.Drawing.Point(14, 19)
        Me.btnEmitirNFCe.Name = "btnEmitirNFCe"
        Me.btnEmitirNFCe.Size = New System.Drawing.Size(122, 39)
        Me.btnEmitirNFCe.TabIndex = 5
        Me.btnEmitirNFCe.Text = "Emitir NFCe"
        '
        'tabDelivery
        '
        Me.tabDelivery.Controls.Add(Me.btnDeliveryPedido)
        Me.tabDelivery.Controls.Add(Me.btnDeliveryExpedicao)
        Me.tabDelivery.Name = "tabDelivery"
        Me.tabDelivery.Size = New System.Drawing.Size(894, 394)
        Me.tabDelivery.Text = "Delivery"
        '
        'btnDeliveryPedido
        '
        Me.btnDeliveryPedido.Location = New System.Drawing.Point(12, 68)
        Me.btnDeliveryPedido.Name = "btnDeliveryPedido"
        Me.btnDeliveryPedido.Size = New System.Drawing.Size(122, 39)
        Me.btnDeliveryPedido.TabIndex = 6
        Me.btnDeliveryPedido.Text = "Pedido"
        '
        'btnDeliveryExpedicao
        '
        Me.btnDeliveryExpedicao.Location = New System.Drawing.Point(12, 13)
        Me.btnDeliveryExpedicao.Name = "btnDeliveryExpedicao"
        Me.btnDeliveryExpedicao.Size = New System.Drawing.Size(122, 39)
        Me.btnDeliveryExpedicao.TabIndex = 5
        Me.btnDeliveryExpedicao.Text = "Expedição"
        '
        'tabEtiqueta
        '
        Me.tabEtiqueta.Controls.Add(Me.btnImprimirEtiqueta)
        Me.tabEtiqueta.Name = "tabEtiqueta"
        Me.tabEtiqueta.Size = New System.Drawing.Size(894, 394)
        Me.tabEtiqueta.Text = "Etiquetadora"
        '
        'btnImprimirEtiqueta
        '
        Me.btnImprimirEtiqueta.Location = New System.Drawing.Point(16, 23)
        Me.btnImprimirEtiqueta.Name = "btnImprimirEtiqueta"
        Me.btnImprimirEtiqueta.Size = New System.Drawing.Size(122, 39)
        Me.btnImprimirEtiqueta.TabIndex = 5
        Me.btnImprimirEtiqueta.Text = "Imprimir Etiqueta"
        '
        'frm_teste
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(924, 674)
        Me.Controls.Add(Me.tabNFCe)
        Me.Name = "frm_teste"
        Me.Text = "Form1"
        CType(Me.tabNFCe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabNFCe.ResumeLayout(False)
        Me.tabImpressor.ResumeLayout(False)
        Me.tabImpressaoGeral.ResumeLayout(False)
        Me.tabPedidos.ResumeLayout(False)
        Me.tabGerenciador.ResumeLayout(False)
        Me.tabFechamento.ResumeLayout(False)
        Me.tabNFCeEmissor.ResumeLayout(False)
        Me.tabDelivery.ResumeLayout(False)
        Me.tabEtiqueta.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tabNFCe As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabImpressor As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tabImpressaoGeral As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents btnImprimiPaginaTeste As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnTesteProducaoCaixa As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMtCaixaTeste As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMTProducaoTeste As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnTabletCaixaTeste As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnTabletProducaoTeste As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnImpressaoGeral As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tabPedidos As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents btnPedidoBalcao As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tabGerenciador As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents btnGravaGerenciador As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnVerificaPendenciaPendido As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tabFechamento As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents btnGeraFechamento As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnGavetaDinheiro As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tabNFCeEmissor As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents btnEmitirNFCe As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPreConta As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tabDelivery As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents btnDeliveryExpedicao As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDeliveryPedido As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tabEtiqueta As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents btnImprimirEtiqueta As DevExpress.XtraEditors.SimpleButton
End Class
