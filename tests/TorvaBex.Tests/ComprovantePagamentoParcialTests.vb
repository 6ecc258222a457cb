Imports CytaRio
Imports TorvaBex
Imports Xunit

''' <summary>
''' A diner's partial payment on a table (019 frm_pagamento_parcial's Gravar): the payments saved by
''' MesaPagamentoParcialGravaFormaPagamento, then the receipt built by ImprimeComprovantePagamentoParcial, whose print reads
''' the licence file again (its refusal is kept to itself): the receipt's text as it goes to the printer. Store 9405, till 2.
''' </summary>
Public Class ComprovantePagamentoParcialTests
    Implements IDisposable

    Private Const Loja As Integer = 9405
    Private Const NumeroCaixa As Integer = 2
    Private Const Operador As Integer = 7
    Private ReadOnly ambiente As New AmbienteVendas()

    Public Sub New()
        ambiente.LimpaLoja(Loja)
        ambiente.LimpaLoja(Loja, "gw_vendas_parcial_pagamento")
        ambiente.CadastraConfiguracao(Loja, NumeroCaixa)
        ambiente.InsereOperador(Loja, Operador, "ANA", "SOUZA")
        ambiente.InsereAbertura(Loja, NumeroCaixa, Operador, "ANA SOUZA", 0D)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ambiente.LimpaLoja(Loja)
        ambiente.LimpaLoja(Loja, "gw_vendas_parcial_pagamento")
        ambiente.Dispose()
    End Sub

    <Fact>
    Public Sub DuasFormas_CadaUmaNaSuaLinhaComOValorADireita()
        Dim vendas = ambiente.NovaVendas(Loja, NumeroCaixa)
        Assert.True(vendas.Abertura.VerificaCaixaAberto(0))
        vendas.LancamentoDados.MesaCartao = 12
        vendas.LancamentoDados.NumeroPedido = 9405001
        Dim pagamentos As New DataTable
        For Each coluna In {"idForma", "descricao", "tipo", "valor"}
            pagamentos.Columns.Add(coluna)
        Next
        pagamentos.Rows.Add("1", "DINHEIRO", "ESPECIE", "10")
        pagamentos.Rows.Add("2", "CARTAO CREDITO", "CARTAO", "25.5")

        If vendas.MesaPagamentoParcialGravaFormaPagamento(pagamentos, 35.5D, "JOAO") Then vendas.ImprimeComprovantePagamentoParcial("JOAO")

        ' The payments' block: after its dashes, a line per payment.
        Dim bloco = vendas.Impressao.Conteudo.Select(Function(c) c.Documento).Single(Function(d) d.Contains("DINHEIRO"))
        Dim linhas = bloco.Split({vbNewLine}, StringSplitOptions.None)
        Dim traco = Array.IndexOf(linhas, "----------")
        Assert.True(traco >= 0, bloco)
        ' Each payment (in the order the table gives them) on a line of its own, its value at the right of the 42 columns.
        For Each pagamento In {("DINHEIRO", 10.0), ("CARTAO CREDITO", 25.5)}
            Dim valor = pagamento.Item2.ToString("C2")
            Dim linha = linhas.Skip(traco + 1).Take(2).Single(Function(l) l.StartsWith(pagamento.Item1 & " "))
            Assert.Equal(42, linha.Length)
            Assert.Equal(valor, linha.Substring(42 - valor.Length))
            Assert.Equal("", linha.Substring(pagamento.Item1.Length, 42 - valor.Length - pagamento.Item1.Length).Trim())
        Next
        Assert.Equal(3, linhas.Count(Function(l) l <> ""))
    End Sub

End Class
