Imports Xunit
Imports GwOffice.EnumGw
Imports GwVendas.Relatorios.Tests.AmbienteRelatorios

''' <summary>
''' Products sold (Produtos Vendidos, CMV): the closed sales of the period grouped by each grouping the report list offers.
''' Sales: today 12:00 table 2 pizzas (90, JOAO, TARDE), today 20:00 delivery 1 pizza + 1 juice (53, MARIA, customer 7,
''' NOITE), two months ago 3 juices (24).
''' </summary>
Public Class ProdutosVendidosTests
    Inherits TestesRelatorios

    Public Sub New(a As AmbienteRelatorios)
        MyBase.New(a)
        ambiente.InsereItem(101, 10, "PIZZA CALABRESA", "PIZZAS", "SALGADAS", 2, 45, hoje.AddHours(12), modulo:="MESA", periodo:="TARDE", atendente:=1, nomeAtendente:="JOAO", custo:=30)
        ambiente.InsereItem(102, 10, "PIZZA CALABRESA", "PIZZAS", "SALGADAS", 1, 45, hoje.AddHours(20), modulo:="DELIVERY", atendente:=2, nomeAtendente:="MARIA", cliente:=7, nomeCliente:="ANA SOUZA", custo:=15)
        ambiente.InsereItem(102, 20, "SUCO LARANJA", "BEBIDAS", "SUCOS", 1, 8, hoje.AddHours(20), modulo:="DELIVERY", atendente:=2, nomeAtendente:="MARIA", cliente:=7, nomeCliente:="ANA SOUZA", custo:=3)
        ambiente.InsereItem(90, 20, "SUCO LARANJA", "BEBIDAS", "SUCOS", 3, 8, antes.AddHours(13), atendente:=1, nomeAtendente:="JOAO")
    End Sub

    ''' <summary>Rows of the report as (key, total), the key being the column the report groups by.</summary>
    Private Shared Function Linhas(dados As DataTable, chave As String) As Dictionary(Of String, Double)
        Return dados.Rows.Cast(Of DataRow).ToDictionary(Function(r) CStr(r(chave)), Function(r) CDbl(r("total")))
    End Function

    <Theory>
    <InlineData("Listagem Abc", "descricao_produto", "PIZZA CALABRESA=135;SUCO LARANJA=8")>
    <InlineData("Grupo Agrupado", "grupo", "PIZZAS=135;BEBIDAS=8")>
    <InlineData("SubGrupo Agrupado", "subgrupo", "SALGADAS=135;SUCOS=8")>
    <InlineData("Grupo e SubGrupo Agrupado", "subgrupo", "SALGADAS=135;SUCOS=8")>
    <InlineData("Módulo Agrupado", "modulo", "MESA=90;DELIVERY=53")>
    <InlineData("Periodo Agrupado", "periodo", "TARDE=90;NOITE=53")>
    <InlineData("Atendente Agrupado", "nome_atendente", "JOAO=90;MARIA=53")>
    <InlineData("Cliente Agrupado", "codigo_cliente", "0=90;7=53")>
    <InlineData("Hora Agrupado", "horaPedido", "12=90;20=53")>
    <InlineData("Dia Agrupado", "diaSistema", "")>
    Public Sub Agrupado_UmaLinhaPorGrupoDoMes(opcao As String, chave As String, esperado As String)
        Dim dados = ambiente.Gera(DescricaoPerfilEnum.TelaRelatorioVendaProduto, opcao)
        If esperado = "" Then esperado = hoje.Day & "=143"
        Dim obtido = Linhas(dados, chave)
        Assert.Equal(esperado.Split(";"c).OrderBy(Function(s) s), obtido.Select(Function(k) k.Key & "=" & k.Value).OrderBy(Function(s) s))
        Assert.Equal(1.0, dados.Rows.Cast(Of DataRow).Sum(Function(r) CDbl(r("porcentagem"))), 2)
    End Sub

    ''' <summary>The listings keep one row per product inside each group (the grid groups them), with the same totals.</summary>
    <Theory>
    <InlineData("Grupo Listagem")>
    <InlineData("Módulo Listagem")>
    <InlineData("Atendente Listagem")>
    <InlineData("Hora Listagem")>
    <InlineData("Periodo Listagem")>
    <InlineData("Cliente Listagem")>
    Public Sub Listagem_ProdutoDentroDoGrupo(opcao As String)
        Dim dados = ambiente.Gera(DescricaoPerfilEnum.TelaRelatorioVendaProduto, opcao)
        Assert.Equal(143.0, dados.Rows.Cast(Of DataRow).Sum(Function(r) CDbl(r("total"))), 2)
        Assert.Equal(If(opcao = "Grupo Listagem", 2, 3), dados.Rows.Count)
    End Sub

    ''' <summary>A period that reaches back two months takes the older sale in; by month and by date it stands apart.</summary>
    <Fact>
    Public Sub Periodo_MesesEDatas()
        Dim doisMeses = Periodo(antes.AddDays(-1), hoje)
        Dim meses = ambiente.Gera(DescricaoPerfilEnum.TelaRelatorioVendaProduto, "Mês Agrupado", doisMeses)
        Assert.Equal({24.0, 143.0}, meses.Rows.Cast(Of DataRow).Select(Function(r) CDbl(r("total"))).OrderBy(Function(v) v))
        Dim datas = ambiente.Gera(DescricaoPerfilEnum.TelaRelatorioVendaProduto, "Data Listagem", doisMeses)
        Assert.Equal(3, datas.Rows.Count)
        Assert.Equal(24.0, datas.Rows.Cast(Of DataRow).Where(Function(r) CDate(r("data_base_abertura")) = antes).Sum(Function(r) CDbl(r("total"))))
        Dim abc = ambiente.Gera(DescricaoPerfilEnum.TelaRelatorioVendaProduto, "Listagem Abc", doisMeses)
        Assert.Equal(4.0, CDbl(abc.Select("codigo_produto=20")(0)("quantidade")))
    End Sub

    ''' <summary>With the hour filter the period runs from the first day and hour to the last: 19:00 today leaves the lunch sale out.</summary>
    <Fact>
    Public Sub FiltroDeHora_SoAsVendasDoHorario()
        Dim dados = ambiente.Gera(DescricaoPerfilEnum.TelaRelatorioVendaProduto, "Módulo Agrupado", Horario(hoje.AddHours(19), hoje.AddHours(23).AddMinutes(59)))
        Assert.Equal({"DELIVERY=53"}, Linhas(dados, "modulo").Select(Function(k) k.Key & "=" & k.Value))
    End Sub

    ''' <summary>Cost of goods by product: cost, profit and its share, this month's sales.</summary>
    <Fact>
    Public Sub Cmv_CustoELucroPorProduto()
        Dim dados = ambiente.Gera(DescricaoPerfilEnum.TelaCMV, "Cmv listagem")
        Dim pizza = dados.Select("codigo_produto=10")(0)
        Assert.Equal(2, dados.Rows.Count)
        Assert.Equal(45.0, CDbl(pizza("custo")))
        Assert.Equal(90.0, CDbl(pizza("lucro_prejuizo")))
    End Sub
End Class
