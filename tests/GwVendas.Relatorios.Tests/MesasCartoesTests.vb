' Tests the table and card reports by writing rows straight into the tables those reports read for
' the fixture's store, then generating each report through Gera and comparing one short text key
' per row. The base constructor clears the store's report tables and prepares the program again
' before each test, so rows written by one test never reach another. Rows dated two months back
' check what each option leaves out or, as with the card-number search, still finds.
Imports Xunit
Imports GwOffice.EnumGw
Imports GwVendas.Relatorios.Tests.AmbienteRelatorios

''' <summary>
''' The reports on tables and cards: cards grouped together, items moved between tables, blocked and unblocked cards, and the
''' partial bills, each from the rows those screens record.
''' </summary>
Public Class MesasCartoesTests
    Inherits TestesRelatorios

    ''' <summary>
    ''' The fixture is shared by the whole class; MyBase.New clears and re-prepares it for every
    ''' test.
    ''' </summary>
    Public Sub New(a As AmbienteRelatorios)
        MyBase.New(a)
    End Sub

    ''' <summary>
    ''' Cards 12 and 13 grouped today as group 55 (closing 7) and ungrouped at 18:00; card 14 grouped two months ago as group 54.
    ''' By date grouped, by card, by closing: the rows of each group found.
    ''' </summary>
    <Theory>
    <InlineData("Data Agrupado", "", "55:12;55:13")>
    <InlineData("Data Desagrupado", "", "55:12;55:13")>
    <InlineData("Número do Cartão", "14", "54:14")>
    <InlineData("Data de Agrupado e Cartão", "13", "55:12;55:13")>
    <InlineData("Número de Fechamento", "7", "55:12;55:13")>
    Public Sub CartoesAgrupados_OsGruposDoFiltro(opcao As String, criterio As String, esperado As String)
        ' Each tuple is group number, card, time grouped and closing number. Ungrouping is six
        ' hours after grouping, so today's cards are ungrouped at 18:00, and numero_pedido reuses
        ' the group number.
        For Each l In {(55, 12, hoje.AddHours(12), 7), (55, 13, hoje.AddHours(12), 7), (54, 14, hoje.AddMonths(-2), 3)}
            ambiente.Banco.Consulta("INSERT INTO gw_cartaoagrupado_historico(idloja,numero,cartao,datahora,data_base,datahora_desagrupado,numero_fechamento,numero_pedido,codigo_operador,nome_operador) " &
                                    "VALUES(@p0,@p1,@p2,@p3,DATE(@p3),@p4,@p5,@p1,@p6,'RITA')", Loja, l.Item1, l.Item2, l.Item3, l.Item3.AddHours(6), l.Item4, Operador)
        Next
        ' The filter fills the search criterion before GERAR runs; it is empty for the two date
        ' options.
        Dim dados = ambiente.Gera(DescricaoPerfilEnum.TelaPenduraAgrupados, opcao, Sub(f) f.txtCriterioPesquisa.Text = criterio)
        ' Keys are group:card sorted as text, so "55:12" comes before "55:13".
        Assert.Equal(esperado.Split(";"c), dados.Rows.Cast(Of DataRow).Select(Function(r) CLng(r("numero")) & ":" & CLng(r("cartao"))).OrderBy(Function(s) s))
    End Sub

    <Fact>
    Public Sub Transferencias_DeUmaMesaParaOutra()
        ' Each tuple is origin table, destination table, unit price (also the total, at quantity
        ' 1) and time; only the move from 3 to 8 is dated today.
        For Each l In {(3, 8, 45D, hoje.AddHours(19)), (4, 9, 8D, hoje.AddMonths(-2))}
            ambiente.Banco.Consulta("INSERT INTO gw_trans_mesas(idloja,numero_caixa,numero_abertura,mesa_origem,mesa_destino,codigo_produto,descricao_produto,unitario,qtd,total,numero_pedido,datahora,data_base,codigo_operador,nome_operador) " &
                                    "VALUES(@p0,1,1,@p1,@p2,10,'PIZZA',@p3,1,@p3,1,@p4,DATE(@p4),@p5,'RITA')", Loja, l.Item1, l.Item2, l.Item3, l.Item4, Operador)
        Next
        Dim dados = ambiente.Gera(DescricaoPerfilEnum.TelaRelatorioTransferenciaMesa, "Listagem Transferência")
        ' The report builds the "transferencias" text, here "De 3 Para 8", from the origin and
        ' destination columns.
        Assert.Equal({"De 3 Para 8=45"}, dados.Rows.Cast(Of DataRow).Select(Function(r) r("transferencias") & "=" & CDbl(r("total"))))
    End Sub

    <Theory>
    <InlineData("Listagem Bloqueados", "21")>
    <InlineData("Listagem Desbloqueados", "22")>
    Public Sub Bloqueios_CadaListaComOsSeus(opcao As String, cartao As String)
        ' Each pair is card and bloqueio flag: card 21 is flagged blocked and card 22 unblocked,
        ' and each list must hold only its own card.
        For Each l In {(21, 1), (22, 0)}
            ambiente.Banco.Consulta("INSERT INTO gw_vendas_bloqueio(idloja,numero_caixa,numero_cartao,bloqueio,datahora,data_base,datadesbloqueio,motivo_bloqueio,total,numero_pedido,codigo_operador,nome_operador) " &
                                    "VALUES(@p0,1,@p1,@p2,NOW(),CURDATE(),NOW(),'CONTA ALTA',80,1,@p3,'RITA')", Loja, l.Item1, l.Item2, Operador)
        Next
        Dim dados = ambiente.Gera(DescricaoPerfilEnum.TelaRelatorioBloqueios, opcao)
        Assert.Equal({cartao}, dados.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("numero_cartao"))))
    End Sub

    ''' <summary>Partial bills: the order of table 4 with its products and the payments taken on account.</summary>
    <Fact>
    Public Sub CalculoParcial_PedidoComProdutosEPagamentos()
        ' The payment of 30 and the product line totalling 90 (2 × 45) share order 501 and table
        ' 4, so the report nests both under one order row.
        ambiente.Banco.Consulta("INSERT INTO gw_vendas_parcial_pagamento(idloja,numero_pedido,mesa,descricao,valor,datahora,data_base,excluido,nome_operador) VALUES(@p0,501,4,'DINHEIRO',30,@p1,DATE(@p1),0,'RITA')", Loja, hoje.AddHours(12))
        ambiente.Banco.Consulta("INSERT INTO gw_vendas_parcial(idloja,numero_pedido,mesa,descricao,codigo_produto,qtd_vendida,valor_unitario,total,datahora,data_base,excluido) VALUES(@p0,501,4,'PIZZA',10,2,45,90,@p1,DATE(@p1),0)", Loja, hoje.AddHours(12))
        Dim dados = ambiente.Gera(DescricaoPerfilEnum.TelaCalculoParcial, "Calculo Parcial Listagem")
        ' Single also fails if the order were listed once for its product and again for its
        ' payment.
        Dim pedido = dados.Rows.Cast(Of DataRow).Single()
        Assert.Equal(501L, CLng(pedido("numero_pedido")))
        ' The child rows are reached through the relations named "Produtos" and "Forma de
        ' Pagamento".
        Assert.Equal(90.0, CDbl(pedido.GetChildRows("Produtos").Single()("total")))
        Assert.Equal(30.0, CDbl(pedido.GetChildRows("Forma de Pagamento").Single()("valor")))
    End Sub

    ''' <summary>The floor plan's table ranges set up in the period: those in use and those deleted, each in its own list.</summary>
    <Theory>
    <InlineData("Mapa Salão Listagem", "1-20")>
    <InlineData("Mapa Salão Excluídos Listagem", "21-40")>
    Public Sub MapaSalao_EmUsoOuExcluidos(opcao As String, faixa As String)
        ' Each tuple is first table, last table and excluido: the range 1 to 20 is in use and 21
        ' to 40 is deleted.
        For Each l In {(1, 20, 0), (21, 40, 1)}
            ambiente.Banco.Consulta("INSERT INTO gw_vendas_mapa(idloja,inicio,final,modulo,excluido,datahora,data_base,codigo_operador,nome_operador) VALUES(@p0,@p1,@p2,'MESA',@p3,NOW(),CURDATE(),@p4,'RITA')",
                                    Loja, l.Item1, l.Item2, l.Item3, Operador)
        Next
        Dim dados = ambiente.Gera(DescricaoPerfilEnum.TelaMapaSalaoConfig, opcao)
        ' A range is keyed as inicio-final, such as "1-20".
        Assert.Equal({faixa}, dados.Rows.Cast(Of DataRow).Select(Function(r) r("inicio") & "-" & r("final")))
    End Sub
End Class
