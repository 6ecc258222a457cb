Imports Xunit
Imports GwOffice.EnumGw
Imports GwVendas.Relatorios.Tests.AmbienteRelatorios

''' <summary>
''' Commissions, tips and delivery fees (Comissões, Taxas e Repique): the waiters' service on the table sales, the tips the till
''' recorded and the couriers' fees, for the period, and for the open till (Resumo de Comissões).
''' </summary>
Public Class ComissoesTests
    Inherits TestesRelatorios

    Public Sub New(a As AmbienteRelatorios)
        MyBase.New(a)
    End Sub

    ''' <summary>Table sales with 10% service for two waiters, a delivery with the courier's 6 fee, and tips.</summary>
    Private Sub Vendas(tabela As String, repiqueFechado As Integer)
        ambiente.InsereItem(401, 10, "PIZZA CALABRESA", "PIZZAS", "SALGADAS", 2, 50, hoje.AddHours(12), atendente:=1, nomeAtendente:="JOAO", servico:=10, tabela:=tabela)
        ambiente.InsereItem(402, 20, "SUCO LARANJA", "BEBIDAS", "SUCOS", 5, 10, hoje.AddHours(13), atendente:=2, nomeAtendente:="MARIA", servico:=5, tabela:=tabela)
        ambiente.InsereItem(403, 10, "PIZZA CALABRESA", "PIZZAS", "SALGADAS", 1, 50, hoje.AddHours(20), modulo:="DELIVERY", servico:=6, entregador:=5, tabela:=tabela)
        For Each l In {(1, "JOAO", 3D, hoje.AddHours(14)), (2, "MARIA", 2D, hoje.AddMonths(-2))}
            ambiente.Banco.Consulta("INSERT INTO gw_controle_repique(idloja,numero_caixa,numero_abertura,codigo_atendente,nome_atendente,valor,numero_pedido,datahora,data_base,excluido,fechado) " &
                                    "VALUES(@p0,1,1,@p1,@p2,@p3,401,@p4,DATE(@p4),0,@p5)", Loja, l.Item1, l.Item2, l.Item3, l.Item4, repiqueFechado)
        Next
    End Sub

    Private Shared Function Secao(base As DataTable, nome As String, chave As String, valor As String) As IEnumerable(Of String)
        Return base.DataSet.Tables(nome).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(chave)) & "=" & CDbl(r(valor))).OrderBy(Function(s) s)
    End Function

    <Fact>
    Public Sub Periodo_ComissoesTaxasERepiques()
        Vendas("gw_vendas_acumulado", 1)
        Dim comissoes = ambiente.Gera(DescricaoPerfilEnum.TelaComissoes, "Comissões")
        Assert.Equal({"JOAO=10", "MARIA=5"}, Secao(comissoes, "Comissões", "nome_atendente", "servico"))
        Dim taxas = ambiente.Gera(DescricaoPerfilEnum.TelaComissoes, "Taxas")
        Assert.Equal({"5=6"}, Secao(taxas, "Taxas", "delivery_codigo_entregador", "servico"))
        Dim repiques = ambiente.Gera(DescricaoPerfilEnum.TelaComissoes, "Repique")
        Assert.Equal({"JOAO=3"}, Secao(repiques, "Repiques", "nome_atendente", "valor"))
    End Sub

    ''' <summary>The open till's summary (no date: the till's own sales and its tips not yet closed) lists all three sections.</summary>
    <Fact>
    Public Sub CaixaAberto_ResumoDeComissoes()
        Vendas("gw_vendas", 0)
        Dim resumo = ambiente.Gera(DescricaoPerfilEnum.TelaComissaoImprimir, "")
        Assert.Equal({"JOAO=10", "MARIA=5"}, Secao(resumo, "Comissões", "nome_atendente", "servico"))
        Assert.Equal({"JOAO=3", "MARIA=2"}, Secao(resumo, "Repiques", "nome_atendente", "valor"))
        Assert.Equal({"5=6"}, Secao(resumo, "Taxas", "delivery_codigo_entregador", "servico"))
    End Sub
End Class
