Imports Xunit
Imports GwOffice.EnumGw
Imports GwVendas.Relatorios.Tests.AmbienteRelatorios

''' <summary>
''' The reports on the items of the closed sales beside what was sold: discounts, deleted items (by hand, and counter
''' give-ups while the item was being entered), cover charge per person, ingredients used and fractional products.
''' </summary>
Public Class ItensDaVendaTests
    Inherits TestesRelatorios

    Public Sub New(a As AmbienteRelatorios)
        MyBase.New(a)
    End Sub

    Private Shared Function Pares(dados As DataTable, chave As String, valor As String) As IEnumerable(Of String)
        Return dados.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(chave)) & "=" & CDbl(r(valor))).OrderBy(Function(s) s)
    End Function

    ''' <summary>Discounts: a manager's 5 on a pizza, a loyalty 1 on a juice; an undiscounted sale stays out of every list.</summary>
    <Theory>
    <InlineData("Descontos Listagem", "descricao_produto", "PIZZA CALABRESA=5;SUCO LARANJA=1")>
    <InlineData("Descontos Agrupado", "descricao_produto", "PIZZA CALABRESA=5;SUCO LARANJA=1")>
    <InlineData("Descontos Por Grupo e SubGrupo Agrupado", "grupo", "BEBIDAS=1;PIZZAS=5")>
    <InlineData("Descontos Por Grupo e SubGrupo Listagem", "grupo", "BEBIDAS=1;PIZZAS=5")>
    <InlineData("Descontos Por Grupo de Descontos Agrupado", "desconto_grupo", "FIDELIDADE=1;GERENTE=5")>
    <InlineData("Descontos Por Grupo de Descontos Listagem", "desconto_grupo", "FIDELIDADE=1;GERENTE=5")>
    Public Sub Descontos_SoOsItensDescontados(opcao As String, chave As String, esperado As String)
        ambiente.InsereItem(301, 10, "PIZZA CALABRESA", "PIZZAS", "SALGADAS", 1, 45, hoje.AddHours(12), descontoManual:=5, grupoDesconto:="GERENTE")
        ambiente.InsereItem(302, 20, "SUCO LARANJA", "BEBIDAS", "SUCOS", 1, 8, hoje.AddHours(13), descontoManual:=1, grupoDesconto:="FIDELIDADE")
        ambiente.InsereItem(303, 30, "AGUA", "BEBIDAS", "AGUAS", 1, 4, hoje.AddHours(13))
        Assert.Equal(esperado.Split(";"c), Pares(ambiente.Gera(DescricaoPerfilEnum.TelaDescontos, opcao), chave, "desconto_manual"))
    End Sub

    ''' <summary>
    ''' Deleted items: a pizza deleted by hand at a table in the afternoon, a juice given up at the counter while it was entered;
    ''' a sold water is in neither list.
    ''' </summary>
    <Theory>
    <InlineData("Excluídos Listagem", "descricao_produto", "PIZZA CALABRESA=45")>
    <InlineData("Excluídos Agrupado", "descricao_produto", "PIZZA CALABRESA=45")>
    <InlineData("Excluídos Por Grupo e SubGrupo Agrupado", "grupo", "PIZZAS=45")>
    <InlineData("Excluídos Por Módulo Agrupado", "modulo", "MESA=45")>
    <InlineData("Excluídos Por Período Agrupado", "periodo", "TARDE=45")>
    <InlineData("Excluídos Por Período Listagem", "periodo", "TARDE=45")>
    <InlineData("Desistência de Balcão Listagem", "descricao_produto", "SUCO LARANJA=8")>
    <InlineData("Desistência de Balcão Agrupado", "descricao_produto", "SUCO LARANJA=8")>
    <InlineData("Desistência de Balcão Grupo e SubGrupo Agrupado", "grupo", "BEBIDAS=8")>
    Public Sub Excluidos_ManualOuDesistencia(opcao As String, chave As String, esperado As String)
        ambiente.InsereItem(311, 10, "PIZZA CALABRESA", "PIZZAS", "SALGADAS", 1, 45, hoje.AddHours(15), modulo:="MESA", periodo:="TARDE", excluido:=1, motivo:="CLIENTE DESISTIU", baixa:=0)
        ambiente.InsereItem(312, 20, "SUCO LARANJA", "BEBIDAS", "SUCOS", 1, 8, hoje.AddHours(16), modulo:="BALCAO", excluido:=1, motivo:="EXCLUSÃO NO LANÇAMENTO DO PRODUTO", baixa:=0)
        ambiente.InsereItem(313, 30, "AGUA", "BEBIDAS", "AGUAS", 1, 4, hoje.AddHours(16))
        Assert.Equal(esperado.Split(";"c), Pares(ambiente.Gera(DescricaoPerfilEnum.TelaProdutosExcluidos, opcao), chave, "total"))
    End Sub

    ''' <summary>Cover charge: the sale per person, by module, by hour and by date (90 for 2 at a table at 12:00, 60 for 4 delivered at 20:00).</summary>
    <Theory>
    <InlineData("Couvert por Módulo", "modulo", "DELIVERY=15;MESA=45")>
    <InlineData("Couvert por Hora", "horaPedido", "12=45;20=15")>
    <InlineData("Couvert por Período", "periodo", "NOITE=15;TARDE=45")>
    <InlineData("Couvert por Data", "numero_pessoas", "6=25")>
    Public Sub Couvert_VendaPorPessoa(opcao As String, chave As String, esperado As String)
        ambiente.InsereItem(321, 10, "PIZZA CALABRESA", "PIZZAS", "SALGADAS", 2, 45, hoje.AddHours(12), modulo:="MESA", periodo:="TARDE", pessoas:=2)
        ambiente.InsereItem(322, 10, "PIZZA CALABRESA", "PIZZAS", "SALGADAS", 1, 60, hoje.AddHours(20), modulo:="DELIVERY", periodo:="NOITE", pessoas:=4)
        Assert.Equal(esperado.Split(";"c), Pares(ambiente.Gera(DescricaoPerfilEnum.TelaCouvert, opcao), chave, "couvert"))
    End Sub

    ''' <summary>
    ''' Ingredients used by the sales (gw_produto_mov_insumos as the stock write-off records them): cheese in two pizzas, flour in
    ''' one; by ingredient, by supplier and by the product sold.
    ''' </summary>
    <Theory>
    <InlineData("Listagem Insumos", "nome_produto", "FARINHA=1,5;QUEIJO=6")>
    <InlineData("Insumos Por Fornecedor listagem", "fantasia_fornecedor", "LATICINIOS=6;MOINHO=1,5")>
    <InlineData("Insumos Pelo Produto Principal listagem", "nome_produto_principal", "PIZZA CALABRESA=1,5;PIZZA CALABRESA=4;PIZZA MUSSARELA=2")>
    Public Sub Insumos_DasVendasDoPeriodo(opcao As String, chave As String, esperado As String)
        For Each l In {(10, "PIZZA CALABRESA", 500, "QUEIJO", 1, "LATICINIOS", 0.2, 4.0), (10, "PIZZA CALABRESA", 501, "FARINHA", 2, "MOINHO", 0.3, 1.5),
                       (11, "PIZZA MUSSARELA", 500, "QUEIJO", 1, "LATICINIOS", 0.1, 2.0)}
            ambiente.Banco.Consulta("INSERT INTO gw_produto_mov_insumos(idloja,numero_caixa,numero_fechamento,codigo_produto_principal,nome_produto_principal,codigo_produto,nome_produto," &
                                    "codigo_fornecedor,fantasia_fornecedor,qtd,total,qtd_principal,total_principal,grupo,subgrupo,datahora,data_base) " &
                                    "VALUES(@p0,1,1,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,1,45,'INSUMOS','FRIOS',@p9,DATE(@p9))",
                                    Loja, l.Item1, l.Item2, l.Item3, l.Item4, l.Item5, l.Item6, l.Item7, l.Item8, hoje.AddHours(12))
        Next
        Assert.Equal(esperado.Split(";"c), Pares(ambiente.Gera(DescricaoPerfilEnum.TelaProdutosInsumos, opcao), chave, "total"))
    End Sub

    ''' <summary>Fractional products: how many times each was sold by the fraction, the whole ones left out.</summary>
    <Fact>
    Public Sub Fracionados_ContaAsVendas()
        ambiente.InsereItem(331, 40, "QUEIJO KG", "FRIOS", "QUEIJOS", 0.35, 50, hoje.AddHours(10), fracionado:=1)
        ambiente.InsereItem(332, 40, "QUEIJO KG", "FRIOS", "QUEIJOS", 0.5, 50, hoje.AddHours(11), fracionado:=1)
        ambiente.InsereItem(333, 30, "AGUA", "BEBIDAS", "AGUAS", 1, 4, hoje.AddHours(11))
        Dim dados = ambiente.Gera(DescricaoPerfilEnum.TelaRelatorioVendaProduto, "Produtos Fracionados")
        Assert.Equal({"QUEIJO KG=2"}, Pares(dados, "descricao_produto", "contador"))
        Assert.Equal(0.85, CDbl(dados.Rows(0)("quantidade")), 3)
    End Sub
End Class
