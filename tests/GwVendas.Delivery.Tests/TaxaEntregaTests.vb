Imports Xunit
Imports GwVendas
Imports GwVendas.Delivery.Tests.AmbienteDelivery

''' <summary>
''' The delivery fee that each saved fee option gives (mirevel.tipo_taxa as the configuration program saves it, valor_taxa
''' 10) on a delivery sale of a customer registered with a fee (6; 0 on the no-fee store, as its registration leaves it): the
''' new sale's fee box, the customer's open order loaded, and two items typed and posted on it. Each launch takes the item's
''' fee (zone and km: the customer's fee of the fee box; percentage: that of the item; fixed: none on the item, the order's
''' fee goes on after; no fee) and then reloads the customer through a new object, which re-reads the licence file and
''' refuses; the launch's and the screen's later steps go on behind that read, and the order's rows keep the fee of the
''' store's option after the screen's own re-apply of the fee box.
''' </summary>
Public Class TaxaEntregaTests
    Inherits TestesDelivery

    Public Sub New(a As AmbienteDelivery)
        MyBase.New(a, limpaDelivery:=True)
    End Sub

    <Theory>
    <InlineData("Zoneamento", 6, "", False, "6,00", 6, "45,00 6,00|12,00 0,00|13,50 0,00")>
    <InlineData("Km", 6, "", False, "6,00", 6, "45,00 6,00|12,00 0,00|13,50 0,00")>
    <InlineData("Porcentagem", 6, "10 %", False, "10 %", 1.2, "45,00 0,00|12,00 1,20|13,50 1,35")>
    <InlineData("Valor Fixo", 6, "10,00", True, "6,00", 0, "45,00 6,00|12,00 0,00|13,50 0,00")>
    <InlineData("Sem Cobrança", 0, "", False, "", 0, "45,00 0,00|12,00 0,00|13,50 0,00")>
    Public Sub VendaDelivery_CobraATaxaDaOpcaoGravada(opcao As String, taxaDoCliente As Double, taxaNovaVenda As String, taxaEditavel As Boolean, taxaDoPedido As String, servicoDoItem As Double, pedido As String)
        ambiente.Banco.Consulta("UPDATE mirevel SET tipo_taxa=@p0, valor_taxa=10 WHERE idloja=@p1", opcao, Loja)
        ambiente.Banco.Consulta("DELETE FROM gw_produto WHERE idloja=@p0", Loja)
        ambiente.Banco.InsereProduto(Loja, 102, "GUARANA LATA", 6D)
        ambiente.Banco.InsereProduto(Loja, 103, "ESFIHA", 4.5D)
        ambiente.PreparaPrograma()
        Dim id = ambiente.InsereCliente("21", "988887777", "MARIA", "SOUZA", CDec(taxaDoCliente))
        ambiente.InsereItemDelivery(7001, 11, id, "MARIA SOUZA", Date.Today.AddHours(20), 45)

        ' The new sale (NovaVenda, run by the screen's load).
        Dim tela = ambiente.TelaDelivery()
        Assert.Equal(taxaNovaVenda, tela.txtTaxa.Text)
        Assert.Equal(taxaEditavel, tela.txtTaxa.Enabled)

        ' The customer's open order, as the phone step leaves it (that step re-reads the licence file before it).
        tela.txtTelefone.Text = "988887777"
        mdl_formularios.cadastro.Cliente.CodigoCliente = id
        Assert.True(tela.CarregaDadosCliente(), ambiente.ErrosGravados())
        mdl_formularios.vendasFuncoes.LancamentoDados.NumeroPedido = mdl_formularios.vendasFuncoes.DeliveryObterNumeroPedidoPeloCodigoDoCliente(False)
        Assert.True(tela.CarregaPedidoCliente(), ambiente.ErrosGravados())
        Assert.Equal(taxaDoPedido, tela.txtTaxa.Text)

        ' Two items typed on the order: 2 x 6,00 and 3 x 4,50.
        mdl_formularios.configuracao.Caixa.IgnorarProdutosEspeciais = True
        For Each campo As Control In {tela.txtTelefone, tela.txtCodigo}
            GetType(Control).GetMethod("OnGotFocus", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(campo.Controls(0), {EventArgs.Empty})
        Next
        For Each item In {({"102", "2"}), ({"103", "3"})}
            ambiente.MarcaLog()
            tela.txtCodigo.Text = item(0)
            tela.txtQtd.Text = item(1)
            ' The launch reloads the customer through a new object, which re-reads the licence file: refused, its row deleted.
            Assert.False(tela.GravaProduto())
            Assert.Contains(SemLicenca, ambiente.ErrosGravados())
            Assert.Contains("TorvaBex.Vendas.GravaProdutoVenda", ambiente.ErrosGravados())
            If item(0) = "102" Then Assert.Equal(servicoDoItem, CDbl(mdl_formularios.vendasFuncoes.LancamentoDados.Servico), 2)
            LancamentoAposLicenca()
            ' The screen's steps after the launch: the fee box put on the order, the order reloaded, the fields cleared.
            AplicaTaxa(CDec(tela.txtTaxa.Text), "", opcao <> "Porcentagem")
            Assert.True(tela.CarregaPedidoCliente(True), ambiente.ErrosGravados())
            tela.LimpaCamposLancamentoProduto(True)
        Next
        Assert.Equal(pedido, String.Join("|", Itens()))
    End Sub

    ''' <summary>
    ''' The launch's steps after its licence read (034 Vendas.GravaProduto, from the customer's reload on), on the same data:
    ''' the customer object that the launch made, its licence filled as a valid file fills it, loads the customer; the item's
    ''' row, which the launch inserted and its refusal deleted, is written with the launch's figures (product, quantity,
    ''' totals and fee, the names of its sector and module, the customer, the control number); on a zone, km or fixed-fee
    ''' store the order's fee is then put again from the reloaded customer.
    ''' </summary>
    Private Sub LancamentoAposLicenca()
        Dim vendas = mdl_formularios.vendasFuncoes
        Dim dados = vendas.LancamentoDados
        Dim produto = vendas.cadastro.Produtos.DadosGerais
        Dim cliente = vendas.cadastro.Cliente
        ambiente.LicencaDoCliente()
        Assert.True(cliente.CarregaVariavelCliente())
        ambiente.Banco.Consulta("INSERT INTO gw_vendas(idloja,numero_caixa,numero_pedido,numero_controle_delivery,codigo_produto,descricao_produto,quantidade,valor_unitario,subtotal,total,servico,total_com_servico," &
                                "setor_lancamento,modulo,codigo_cliente,nome_cliente,ddd,telefone,datahora_pedido,baixa,excluido) VALUES(@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10,@p11,@p12,@p13,@p14,@p15,@p16,@p17,NOW(),0,0)",
                                Loja, Caixa, dados.NumeroPedido, dados.NumeroControleDelivery, produto.CodigoProduto, produto.DescricaoProduto, dados.Quantidade, produto.PrecoVenda, dados.SubTotal, dados.Total,
                                dados.Servico, dados.TotalComServico, dados.ObtemNomeSetorLancamentoPedido().Replace("_", " "), dados.ObtemModuloTexto(), cliente.CodigoCliente, cliente.Nome, cliente.DddAtivo, cliente.TelefoneAtivo)
        Select Case mdl_formularios.configuracao.Geral.DeliveryOpcaoTaxaConfig
            Case MireVel.DeliveryOpcaoTaxaConfig.FIXO_TOTAL_PEDIDO, MireVel.DeliveryOpcaoTaxaConfig.POR_DISTANCIA, MireVel.DeliveryOpcaoTaxaConfig.APP
                AplicaTaxa(CDec(cliente.ValorTaxaEntrega), dados.TipoApp, True)
        End Select
    End Sub

    ''' <summary>
    ''' DeliveryAlteraTaxaEntregaFixa as the launch and the screen call it: on the percentage option it returns at once for the
    ''' screen's sector; on the others it puts the fee on the order's first item and then keeps it on the customer's address,
    ''' whose save re-reads the licence file and refuses.
    ''' </summary>
    Private Sub AplicaTaxa(valor As Decimal, tipoApp As String, aplica As Boolean)
        Dim recusa = Record.Exception(Sub() mdl_formularios.vendasFuncoes.DeliveryAlteraTaxaEntregaFixa(valor, tipoApp, True))
        If aplica Then Assert.StartsWith(SemLicenca, recusa?.Message) Else Assert.Null(recusa)
    End Sub

    ''' <summary>
    ''' A discount on a percentage store's order: opening the discount (CarregaValoresDesconto) re-reads the licence file and
    ''' refuses; its next step, on the same order, undoes the earlier discount and works each item's fee out again from its
    ''' total (not the customer's registered fee), and the discount confirmed then gives each item the percentage of its
    ''' discounted total.
    ''' </summary>
    <Fact>
    Public Sub DescontoNoPedido_RecalculaATaxaPercentual()
        ambiente.Banco.Consulta("UPDATE mirevel SET tipo_taxa='Porcentagem', valor_taxa=10 WHERE idloja=@p0", Loja)
        ambiente.PreparaPrograma()
        Dim id = ambiente.InsereCliente("21", "988887777", "MARIA", "SOUZA", 6D)
        ambiente.InsereItemDelivery(7001, 11, id, "MARIA SOUZA", Date.Today.AddHours(20), 40)
        ambiente.InsereItemDelivery(7001, 11, id, "MARIA SOUZA", Date.Today.AddHours(20), 20)
        ' An earlier 50% discount on both items, their fee worked out on the discounted totals.
        ambiente.Banco.Consulta("UPDATE gw_vendas SET desconto=total/2, total=total/2, servico=total/10, total_com_servico=total+servico WHERE idloja=@p0", Loja)
        Dim vendas = mdl_formularios.vendasFuncoes
        vendas.LancamentoDados.Modulo = CytaRio.ModuloSistema.DELIVERY
        vendas.LancamentoDados.CodigoCliente = id
        vendas.LancamentoDados.NumeroPedido = 7001

        Dim erro = Assert.ThrowsAny(Of Exception)(Function() vendas.CarregaValoresDesconto("", CytaRio.ModuloSistema.DELIVERY, "7001"))
        Assert.StartsWith(SemLicenca, erro.Message)

        vendas.ZeraDesconto("", CytaRio.ModuloSistema.DELIVERY, "7001")
        Assert.Equal({"40,00 4,00", "20,00 2,00"}, Itens())
        vendas.FinalizaDesconto("", CytaRio.ModuloSistema.DELIVERY, "7001", "", 10, "", "cliente antigo", 6D)
        Assert.Equal({"36,00 3,60", "18,00 1,80"}, Itens())
        Assert.DoesNotContain(SemLicenca, ambiente.ErrosGravados())
    End Sub

    ''' <summary>Each item of order 7001 as "total fee".</summary>
    Private Function Itens() As String()
        Return ambiente.Banco.Consulta("SELECT total, servico FROM gw_vendas WHERE idloja=@p0 AND numero_pedido=7001 AND excluido=0 ORDER BY id", Loja).Rows.Cast(Of DataRow)() _
            .Select(Function(r) CDec(r("total")).ToString("N2") & " " & CDec(r("servico")).ToString("N2")).ToArray()
    End Function
End Class
