' Checks parts of the till closing report for store 9453, closing 77. The report object is created
' without its constructor, and its private fields are filled by reflection. Sales go into
' gw_vendas_acumulado, and payments and extra change go into their own tables. The summary method,
' or a private section method called by reflection, then writes into ConteudoFechamento, which the
' tests split into lines. The constructor and Dispose both clear every table the tests write to,
' so rows from one test never show up in another's report.
Imports System.Reflection
Imports System.Runtime.Serialization
Imports Xunit

''' <summary>
''' The till closing report's summary (045 cls_fechamento_de_caixa.ObtemResumoFechamento) from the closed till's sales in
''' gw_vendas_acumulado: the service of the tables and cards and the delivery fee, each from its own module. Store 9453,
''' closing 77. The report object is built as the service holds it after the licence check (its constructor stops at the
''' missing licence file).
''' </summary>
Public Class RelatorioFechamentoTests
    Implements IDisposable

    Private Const Loja As Integer = 9453
    Private Const NumeroCaixa As Integer = 5
    Private Const Fechamento As Integer = 77
    Private ReadOnly ambiente As New AmbienteConfiguracao()

    Public Sub New()
        Limpa()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Limpa()
        ambiente.Dispose()
    End Sub

    Private Sub Limpa()
        ' Every table that any test here writes to is listed, so each report sees only the rows
        ' its own test inserted.
        For Each tabela In {"gw_vendas_acumulado", "gw_caixa_detalha_acumulado", "gw_caixa_detalha", "gw_vendas", "gw_pagamento_caixa", "gw_troco_extra"}
            ambiente.Consulta("DELETE FROM " & tabela & " WHERE idloja=@p0", Loja)
        Next
    End Sub

    Private Sub Venda(numeroPedido As Integer, modulo As String, total As Decimal, servico As Decimal)
        ' Each sale is stored as settled and not deleted, under the opening number 77, which is
        ' the closing number the report reads.
        ambiente.Consulta("INSERT INTO gw_vendas_acumulado (idloja, numero_caixa, numero_abertura_caixa, numero_pedido, mesa, modulo, descricao_produto, quantidade, total, servico, excluido, baixa) " &
                          "VALUES (@p0, @p1, @p2, @p3, 1, @p4, 'PRATO', 1, @p5, @p6, 0, 1)", Loja, NumeroCaixa, Fechamento, numeroPedido, modulo, total, servico)
    End Sub

    <Fact>
    Public Sub ResumoDoFechamento_ServicoDasMesasETaxaDeEntrega()
        ' Four modules with different service values show which ones go into which total.
        Venda(9001, "MESA", 100D, 10D)
        Venda(9002, "CARTAO", 50D, 5D)
        Venda(9003, "DELIVERY", 40D, 7D)
        Venda(9004, "BALCAO", 30D, 0D)

        Dim relatorio = NovoRelatorio()
        relatorio.IdLoja = Loja
        relatorio.NumeroFechamento = Fechamento
        Assert.True(relatorio.ObtemResumoFechamento())

        ' 10,00 (MESA) + 5,00 (CARTAO) = 15,00; the BALCAO service is 0 and the DELIVERY value is
        ' not counted here.
        Assert.Equal(15D, relatorio.Servico)
        ' The DELIVERY sale's service of 7,00 is reported as the delivery fee instead.
        Assert.Equal(7D, relatorio.TaxaEntrega)
        Assert.Contains("Taxa Entrega(+)", relatorio.ConteudoFechamento)
    End Sub

    <Fact>
    Public Sub PagamentosRealizados_EspecieLongaCabeNaLarguraDaImpressora()
        ambiente.Consulta("INSERT INTO gw_pagamento_caixa (idloja, numero_abertura, setor, excluido, forma_pagamento, valor, descricao) VALUES (@p0, @p1, 'PAGAMENTO', 0, @p2, 10, 'FORNECEDOR')",
                          Loja, Fechamento, "VALE REFEICAO CONVENIO")

        Dim relatorio = NovoRelatorio()
        relatorio.IdLoja = Loja
        relatorio.NumeroFechamento = Fechamento
        ' GetUninitializedObject skips the Vendas constructor, so only the Relatorios field set
        ' next holds a value.
        Dim vendas = FormatterServices.GetUninitializedObject(GetType(TorvaBex.Vendas))
        GetType(TorvaBex.Vendas).GetField("Relatorios").SetValue(vendas, New TorvaBex.cls_relatoiros_ponte)
        Dim tipo = GetType(GwDllImpressor.cls_fechamento_de_caixa)
        tipo.GetField("vendas", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(relatorio, vendas)
        ' Calls the private payments and withdrawals section with True, and checks its Boolean
        ' result.
        Assert.True(CBool(tipo.GetMethod("ResumoPagamentoRetiradas", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(relatorio, {True})))

        ' The species and its value fill the 40 columns, the value at the right edge.
        Dim linha = relatorio.ConteudoFechamento.Split({vbNewLine}, StringSplitOptions.None).Single(Function(l) l.StartsWith("VALE REFEICAO CONVENIO"))
        ' 40 is the width set in _qtdColunasImpressora: the 22-character species, then padding,
        ' then " 10,00" reaching column 40.
        Assert.Equal(40, linha.Length)
        Assert.EndsWith(" 10,00", linha)
    End Sub

    <Fact>
    Public Sub TrocoExtra_ListaOTrocoDoFechamentoENaoOsPagamentos()
        ' A payment of 10,00 and an extra change of 25,00 in the same closing, as the till records them.
        ambiente.Consulta("INSERT INTO gw_pagamento_caixa (idloja, numero_abertura, setor, excluido, forma_pagamento, valor, descricao) VALUES (@p0, @p1, 'PAGAMENTO', 0, 'DINHEIRO', 10, 'FORNECEDOR')",
                          Loja, Fechamento)
        ambiente.Consulta("INSERT INTO gw_troco_extra (idloja, numero_caixa, numero_abertura, codigo_operador, nome_operador, datahora, data_base, valor, setor) VALUES (@p0, @p1, @p2, 1, 'OPERADOR', NOW(), CURDATE(), 25, 'BALCAO')",
                          Loja, NumeroCaixa, Fechamento)

        Dim relatorio = NovoRelatorio()
        relatorio.IdLoja = Loja
        relatorio.NumeroFechamento = Fechamento
        Dim vendas = FormatterServices.GetUninitializedObject(GetType(TorvaBex.Vendas))
        GetType(TorvaBex.Vendas).GetField("Relatorios").SetValue(vendas, New TorvaBex.cls_relatoiros_ponte)
        Dim tipo = GetType(GwDllImpressor.cls_fechamento_de_caixa)
        tipo.GetField("vendas", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(relatorio, vendas)
        ' The extra-change section takes no arguments, so Invoke gets Nothing as its argument
        ' list.
        Assert.True(CBool(tipo.GetMethod("ResumoTrocoExtra", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(relatorio, Nothing)))

        Dim linhas = relatorio.ConteudoFechamento.Split({vbNewLine}, StringSplitOptions.None)
        Assert.Contains("<e>Troco Extra</e></ce>", linhas)
        Assert.Contains(linhas, Function(l) l.Trim() = "25,00")
        ' The 10,00 payment in the same closing must not appear among the extra change lines.
        Assert.DoesNotContain(linhas, Function(l) l.Trim() = "10,00")
    End Sub

    ''' <summary>The report as its construction leaves it after a valid licence: the services it makes, its licence holding this store.</summary>
    Private Function NovoRelatorio() As GwDllImpressor.cls_fechamento_de_caixa
        Dim tipo = GetType(GwDllImpressor.cls_fechamento_de_caixa)
        ' Skips the constructor, which stops at the missing licence file; every field it would
        ' have set has to be filled below.
        Dim relatorio = CType(FormatterServices.GetUninitializedObject(tipo), GwDllImpressor.cls_fechamento_de_caixa)
        Dim licenca As New GwLicenca.Gw.Licenca
        licenca.Cliente.Add(Ambiente.DadosLicenca(Loja, NumeroCaixa))
        For Each par In {New KeyValuePair(Of String, Object)("licenca", licenca), New KeyValuePair(Of String, Object)("utilitarios", New CytaRio.Funcoes),
                         New KeyValuePair(Of String, Object)("configuracao", ambiente.NovaConfiguracao(NumeroCaixa, Loja))}
            tipo.GetField(par.Key, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(relatorio, par.Value)
        Next
        ' Content starts empty so that each section's output is the only text in it; 40 columns is
        ' the width that the alignment test checks.
        tipo.GetField("_conteudoFechamento", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(relatorio, "")
        tipo.GetField("_qtdColunasImpressora", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(relatorio, 40)
        Return relatorio
    End Function
End Class
