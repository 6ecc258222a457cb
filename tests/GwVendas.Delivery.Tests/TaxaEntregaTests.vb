Imports Xunit
Imports GwVendas
Imports GwVendas.Delivery.Tests.AmbienteDelivery

''' <summary>
''' The delivery fee that each saved fee option gives (mirevel.tipo_taxa as the configuration program saves it, valor_taxa
''' 10) on a delivery sale of a customer registered with a fee of 6: the new sale's fee box, the customer's open order
''' loaded, and an item launched on it. The launch takes the item's fee (zone and km: the customer's fee of the fee box;
''' percentage: that of the item; fixed: none on the item, the order's fee goes on after; no fee) and then reloads the
''' customer through a new object, which re-reads the licence file and refuses.
''' </summary>
Public Class TaxaEntregaTests
    Inherits TestesDelivery

    Public Sub New(a As AmbienteDelivery)
        MyBase.New(a, limpaDelivery:=True)
    End Sub

    <Theory>
    <InlineData("Zoneamento", "", False, "6,00", 6)>
    <InlineData("Km", "", False, "6,00", 6)>
    <InlineData("Porcentagem", "10 %", False, "10 %", 1.2)>
    <InlineData("Valor Fixo", "10,00", True, "6,00", 0)>
    <InlineData("Sem Cobrança", "", False, "6,00", 0)>
    Public Sub VendaDelivery_CobraATaxaDaOpcaoGravada(opcao As String, taxaNovaVenda As String, taxaEditavel As Boolean, taxaDoPedido As String, servicoDoItem As Double)
        ambiente.Banco.Consulta("UPDATE mirevel SET tipo_taxa=@p0, valor_taxa=10 WHERE idloja=@p1", opcao, Loja)
        ambiente.Banco.Consulta("DELETE FROM gw_produto WHERE idloja=@p0", Loja)
        ambiente.Banco.InsereProduto(Loja, 102, "GUARANA LATA", 6D)
        ambiente.PreparaPrograma()
        Dim id = ambiente.InsereCliente("21", "988887777", "MARIA", "SOUZA", 6D)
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

        ' An item of 2 x 6,00 typed on the order.
        ambiente.MarcaLog()
        mdl_formularios.configuracao.Caixa.IgnorarProdutosEspeciais = True
        For Each campo As Control In {tela.txtTelefone, tela.txtCodigo}
            GetType(Control).GetMethod("OnGotFocus", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(campo.Controls(0), {EventArgs.Empty})
        Next
        tela.txtCodigo.Text = "102"
        tela.txtQtd.Text = "2"
        Assert.False(tela.GravaProduto())
        Assert.Contains(SemLicenca, ambiente.ErrosGravados())
        Assert.Equal(servicoDoItem, CDbl(mdl_formularios.vendasFuncoes.LancamentoDados.Servico), 2)
    End Sub

    ''' <summary>
    ''' The fee typed on the delivery screen for the open order (GravaTaxaEntrega, which hands it to
    ''' DeliveryAlteraTaxaEntregaFixa) on a fixed-fee store: an order of the delivery sector Entrega takes it on its item;
    ''' an order of the sector that the screen's own launch sets (Venda_Direta) keeps none.
    ''' </summary>
    <Theory>
    <InlineData(TorvaBex.SetorLancamento.Entrega, 8)>
    <InlineData(TorvaBex.SetorLancamento.Venda_Direta, 0)>
    Public Sub TaxaFixaDigitada_SoNoPedidoDeEntrega(setor As TorvaBex.SetorLancamento, servico As Double)
        ambiente.Banco.Consulta("UPDATE mirevel SET tipo_taxa='Valor Fixo', valor_taxa=10 WHERE idloja=@p0", Loja)
        ambiente.PreparaPrograma()
        Dim tela = TelaComPedido()
        mdl_formularios.vendasFuncoes.LancamentoDados.SetorLancamentoPedido = setor
        tela.txtTaxa.Text = "8,00"
        tela.GravaTaxaEntrega()
        Dim item = ambiente.Banco.Consulta("SELECT servico, total_com_servico FROM gw_vendas WHERE idloja=@p0 AND numero_pedido=7001", Loja).Rows(0)
        Assert.Equal(servico, CDbl(item("servico")), 2)
        Assert.Equal(45 + servico, CDbl(item("total_com_servico")), 2)
        ' Entrega: after the fee, the customer's save (the fee on his address) re-reads the licence file and refuses.
        Assert.Equal(servico > 0, ambiente.ErrosGravados().Contains(SemLicenca))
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
