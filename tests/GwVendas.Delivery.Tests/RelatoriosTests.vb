Imports Xunit
Imports GwVendas
Imports GwOffice.EnumGw
Imports GwVendas.Delivery.Tests.AmbienteDelivery

''' <summary>The reports (frm_relatorio_base), each from the sales recorded for the store.</summary>
Public Class RelatoriosTests
    Inherits TestesDelivery

    Public Sub New(a As AmbienteDelivery)
        MyBase.New(a, limpaDelivery:=True)
    End Sub

    ''' <summary>The report screen as the menu opens it for one report (NovoFormLoad on Shown).</summary>
    Private Function Relatorio(tela As DescricaoPerfilEnum) As frm_relatorio_base
        Dim form As New frm_relatorio_base(tela, OpcaoAberturaMenuEnum.ABERTURA_SISTEMA)
        mdl_formularios.form_relatorio_base = form
        form.NovoFormLoad()
        Return form
    End Function

    ''' <summary>Three closed sale lines of today's till: pizza 2 + 1 (custo 30 + 15), juice 1 (custo 3) of two months ago.</summary>
    Private Sub VendasFechadas()
        ambiente.InsereVendaFechada(8001, 101, "PIZZA CALABRESA", "PIZZAS", 2, 45, 30)
        ambiente.InsereVendaFechada(8002, 101, "PIZZA CALABRESA", "PIZZAS", 1, 45, 15)
        ambiente.InsereVendaFechada(8002, 205, "SUCO LARANJA", "BEBIDAS", 1, 8, 3)
        ambiente.Banco.Consulta("UPDATE gw_vendas_acumulado SET data_base_abertura=@p0, datahora_pedido=@p0, datahora_base_abertura=@p0 WHERE idloja=@p1 AND codigo_produto=205", Date.Today.AddMonths(-2), Loja)
    End Sub

    ''' <summary>Generate (GERAR) on a report of the menu, its option picked as the operator picks it in the report list.</summary>
    Private Function Gera(tela As DescricaoPerfilEnum, opcao As String) As DataTable
        Using form = Relatorio(tela)
            form.cboSelecaoRelatorio.Text = opcao
            form.MontagemGrid()
            Return CType(form.grdControlRelatorio.DataSource, DataTable)
        End Using
    End Function

    ''' <summary>Products sold (ABC list): quantity and total of this month's closed sales only.</summary>
    <Fact>
    Public Sub ProdutosVendidos_SomaAsVendasFechadasDoMes()
        VendasFechadas()
        Dim dados = Gera(DescricaoPerfilEnum.TelaRelatorioVendaProduto, "Listagem Abc")
        ambiente.SemErros()
        Assert.Equal(1, dados.Rows.Count)
        Assert.Equal(3.0, CDbl(dados.Rows(0)("quantidade")))
        Assert.Equal(135.0, CDbl(dados.Rows(0)("total")))
    End Sub

    ''' <summary>Cost of goods (CMV list): the month's cost and the profit beside the sales.</summary>
    <Fact>
    Public Sub Cmv_CustoELucroDoMes()
        VendasFechadas()
        Dim dados = Gera(DescricaoPerfilEnum.TelaCMV, "Cmv listagem")
        ambiente.SemErros()
        Assert.Equal(45.0, CDbl(dados.Rows(0)("custo")))
        Assert.Equal(90.0, CDbl(dados.Rows(0)("lucro_prejuizo")))
    End Sub

    ''' <summary>A start date after the end date is refused with the code's message, and nothing is generated.</summary>
    <Fact>
    Public Sub PeriodoInvertido_Recusa()
        VendasFechadas()
        Using form = Relatorio(DescricaoPerfilEnum.TelaRelatorioVendaProduto)
            form.cboSelecaoRelatorio.Text = "Listagem Abc"
            form.dtpDataInicial.EditValue = Date.Today
            form.dtpDataFinal.EditValue = Date.Today.AddDays(-3)
            mensagens.Textos.Clear()
            ' Opening the report already lists its default option: the refused period must not list again.
            form.grdControlRelatorio.DataSource = Nothing
            form.MontagemGrid()
            Assert.Null(form.grdControlRelatorio.DataSource)
        End Using
        Assert.Contains(mensagens.Textos, Function(t) t.Contains("Data inicial superior a data final!"))
    End Sub
End Class
