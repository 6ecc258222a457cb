Imports Xunit
Imports GwOffice.EnumGw
Imports GwVendas.Relatorios.Tests.AmbienteRelatorios

''' <summary>
''' What the tills took (Faturamento, Cupons) from the closed payments of the period, and the open till's preview (Prévia de
''' Movimento). Payments: today 12:00 order 101 cash 90 (till 1, closing 5, table, TARDE), today 20:00 order 102 card 53
''' (till 2, closing 6, delivery, NOITE), a voided PIX 10 today, cash 24 two months ago.
''' </summary>
Public Class RecebimentosTests
    Inherits TestesRelatorios

    Public Sub New(a As AmbienteRelatorios)
        MyBase.New(a)
        ambiente.InsereItem(101, 10, "PIZZA CALABRESA", "PIZZAS", "SALGADAS", 2, 45, hoje.AddHours(12))
        ambiente.InsereItem(102, 10, "PIZZA CALABRESA", "PIZZAS", "SALGADAS", 1, 45, hoje.AddHours(20), caixaNumero:=2)
        ambiente.InsereItem(102, 20, "SUCO LARANJA", "BEBIDAS", "SUCOS", 1, 8, hoje.AddHours(20), caixaNumero:=2)
        ambiente.InserePagamento(101, "DINHEIRO", 90D, hoje.AddHours(12), fechamento:=5, modulo:="MESA", periodo:="TARDE")
        ambiente.InserePagamento(102, "CARTAO CREDITO", 53D, hoje.AddHours(20), caixaNumero:=2, fechamento:=6, modulo:="DELIVERY", periodo:="NOITE")
        ambiente.InserePagamento(103, "PIX", 10D, hoje.AddHours(21), excluido:=1)
        ambiente.InserePagamento(90, "DINHEIRO", 24D, hoje.AddMonths(-2), fechamento:=3)
    End Sub

    Private Shared Function Linhas(dados As DataTable, chave As String) As IEnumerable(Of String)
        Return dados.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(chave)) & "=" & CDbl(r("valor"))).OrderBy(Function(s) s)
    End Function

    <Theory>
    <InlineData("Faturamento Por Listagem", "descricao", "CARTAO CREDITO=53;DINHEIRO=90")>
    <InlineData("Faturamento Por Período Agrupado", "periodo", "NOITE=53;TARDE=90")>
    <InlineData("Faturamento Por Nº Caixa Agrupado", "numero_caixa", "1=90;2=53")>
    <InlineData("Faturamento Por Fechamento Agrupado", "numero_fechamento", "5=90;6=53")>
    <InlineData("Faturamento Por Módulo Agrupado", "modulo", "DELIVERY=53;MESA=90")>
    <InlineData("Faturamento Por Módulo Listagem", "descricao", "CARTAO CREDITO=53;DINHEIRO=90")>
    <InlineData("Faturamento Por Dia Agrupado", "diaSistema", "")>
    <InlineData("Faturamento Por Mês Agrupado", "mesSistema", "")>
    Public Sub Faturamento_OsPagamentosDoMesPorGrupo(opcao As String, chave As String, esperado As String)
        Dim dados = ambiente.Gera(DescricaoPerfilEnum.TelaFaturamento, opcao)
        If esperado = "" Then esperado = If(chave = "diaSistema", hoje.Day, hoje.Month) & "=143"
        Assert.Equal(esperado.Split(";"c), Linhas(dados, chave))
        Assert.Equal(1.0, dados.Rows.Cast(Of DataRow).Sum(Function(r) CDbl(r("porcentagem"))), 2)
    End Sub

    ''' <summary>With the hour filter only the payments from the first day and hour to the last count.</summary>
    <Fact>
    Public Sub Faturamento_FiltroDeHora()
        Dim dados = ambiente.Gera(DescricaoPerfilEnum.TelaFaturamento, "Faturamento Por Listagem", Horario(hoje.AddHours(19), hoje.AddHours(23)))
        Assert.Equal({"CARTAO CREDITO=53"}, Linhas(dados, "descricao"))
    End Sub

    ''' <summary>Coupons: one row per order with its products and payments beneath; the voided list shows only the voided one.</summary>
    <Fact>
    Public Sub Cupons_UmPorPedidoComProdutosEPagamentos()
        Dim cupons = ambiente.Gera(DescricaoPerfilEnum.TelaCuponsVinculados, "Cupons Listagem")
        Assert.Equal({"101=90", "102=53"}, Linhas(cupons, "numero_pedido"))
        Dim pedido102 = cupons.Select("numero_pedido=102")(0)
        Assert.Equal(2, pedido102.GetChildRows("Produtos Vendidos").Length)
        Assert.Equal("CARTAO CREDITO", pedido102.GetChildRows("Recebimentos")(0)("descricao"))
        Dim cancelados = ambiente.Gera(DescricaoPerfilEnum.TelaCuponsVinculados, "Cupons Excluídos Listagem")
        Assert.Equal({"103=10"}, Linhas(cancelados, "numero_pedido"))
    End Sub

    ''' <summary>
    ''' The open till's preview: settled sales with their payments, pending sales alone, or both, as the status list says.
    ''' Open till: order 201 settled (2 burgers 40, cash 40), order 202 not yet settled (a soda 5).
    ''' </summary>
    <Theory>
    <InlineData("BAIXA REALIZADA", "HAMBURGUER=40", "DINHEIRO=40")>
    <InlineData("VENDA PENDENTE", "REFRIGERANTE=5", "")>
    <InlineData("TODAS", "HAMBURGUER=40;REFRIGERANTE=5", "DINHEIRO=40")>
    Public Sub PreviaDeMovimento_PorStatus(status As String, produtos As String, pagamentos As String)
        ambiente.InsereItem(201, 30, "HAMBURGUER", "LANCHES", "BURGERS", 2, 20, Now, tabela:="gw_vendas")
        ambiente.InsereItem(202, 40, "REFRIGERANTE", "BEBIDAS", "REFRI", 1, 5, Now, tabela:="gw_vendas", baixa:=0)
        ambiente.InserePagamento(201, "DINHEIRO", 40D, Now, tabela:="gw_caixa_detalha")
        Dim base = ambiente.Gera(DescricaoPerfilEnum.TelaPrevisaoMovimento, "TODOS", Sub(f) f.cboStatus.Text = status)
        Dim vendidos = base.DataSet.Tables("Produtos Vendidos").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("descricao_produto")) & "=" & CDbl(r("total"))).OrderBy(Function(s) s)
        Assert.Equal(produtos.Split(";"c), vendidos)
        Dim recebidos = base.DataSet.Tables("Recebimentos").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("descricao")) & "=" & CDbl(r("valor")))
        Assert.Equal(If(pagamentos = "", {}, pagamentos.Split(";"c)), recebidos)
    End Sub

    ''' <summary>
    ''' The preview of one till (its number picked in the list): the orders paid at that till with their payments summed by
    ''' form (its whole share), its unpaid sale (205, a juice 6) as pending; till 2's order 203 is left out.
    ''' </summary>
    <Theory>
    <InlineData("BAIXA REALIZADA", "HAMBURGUER", "DINHEIRO=40=1")>
    <InlineData("VENDA PENDENTE", "SUCO", "")>
    <InlineData("TODAS", "HAMBURGUER;SUCO", "DINHEIRO=40=1")>
    Public Sub PreviaDeMovimento_DeUmCaixa(status As String, produtos As String, pagamentos As String)
        ambiente.InsereItem(201, 30, "HAMBURGUER", "LANCHES", "BURGERS", 2, 20, Now, tabela:="gw_vendas")
        ambiente.InsereItem(203, 40, "REFRIGERANTE", "BEBIDAS", "REFRI", 1, 5, Now, tabela:="gw_vendas", caixaNumero:=2)
        ambiente.InsereItem(205, 50, "SUCO", "BEBIDAS", "SUCOS", 1, 6, Now, tabela:="gw_vendas", baixa:=0)
        ambiente.InserePagamento(201, "DINHEIRO", 30D, Now, tabela:="gw_caixa_detalha")
        ambiente.InserePagamento(201, "DINHEIRO", 10D, Now, tabela:="gw_caixa_detalha")
        ambiente.InserePagamento(203, "CARTAO CREDITO", 5D, Now, caixaNumero:=2, tabela:="gw_caixa_detalha")
        Dim base = ambiente.Gera(DescricaoPerfilEnum.TelaPrevisaoMovimento, "1", Sub(f) f.cboStatus.Text = status)
        Assert.Equal(produtos.Split(";"c), base.DataSet.Tables("Produtos Vendidos").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("descricao_produto"))).OrderBy(Function(d) d))
        Dim recebidos = base.DataSet.Tables("Recebimentos").Rows.Cast(Of DataRow).Select(Function(r) r("descricao") & "=" & CDbl(r("valor")) & "=" & CDbl(r("porcentagem")))
        Assert.Equal(If(pagamentos = "", {}, pagamentos.Split(";"c)), recebidos)
    End Sub
End Class
