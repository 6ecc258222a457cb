Imports CytaRio
Imports TorvaBex
Imports Xunit

''' <summary>
''' A counter item of a product in a happy hour (gw_produto.happy_hour naming a gw_produto_happy rule): posted as the counter
''' screen posts it, the product load checks the rule against the server's clock (cls_happy_hour, ObterDataHoraServidor) and
''' the post gives its discount only while the rule's hours of the day hold now. Store 9403, till 2.
''' </summary>
Public Class HappyHourVendaTests
    Implements IDisposable

    Private Const Loja As Integer = 9403
    Private Const NumeroCaixa As Integer = 2
    Private Const Operador As Integer = 7
    Private Const Produto As Integer = 503
    Private ReadOnly ambiente As New AmbienteVendas()

    Public Sub New()
        ambiente.LimpaLoja(Loja)
        ambiente.LimpaLoja(Loja, "gw_produto_happy")
        ambiente.CadastraConfiguracao(Loja, NumeroCaixa)
        ambiente.InsereOperador(Loja, Operador, "ANA", "SOUZA")
        ambiente.InsereProduto(Loja, Produto, "CHOPP", 10D)
        ambiente.InsereAbertura(Loja, NumeroCaixa, Operador, "ANA SOUZA", 0D)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ambiente.LimpaLoja(Loja)
        ambiente.LimpaLoja(Loja, "gw_produto_happy")
        ambiente.Dispose()
    End Sub

    ''' <summary>A rule of 20 % on the counter, every day from inicio to final; the product joined to it.</summary>
    Private Sub CadastraRegra(titulo As String, inicio As TimeSpan, final As TimeSpan)
        Dim dias = {"domingo", "segunda", "terca", "quarta", "quinta", "sexta", "sabado"}
        ambiente.Consulta("INSERT INTO gw_produto_happy (idloja, titulo, tipo_desconto, desconto, balcao, mesa, cartao, delivery, excluido, datahora, " &
                          String.Join(", ", dias.Select(Function(d) d & ", " & d & "_hora_inicio, " & d & "_hora_final")) & ") VALUES (@p0, @p1, '%', 20, 1, 0, 0, 0, 0, NOW(), " &
                          String.Join(", ", dias.Select(Function(d) "1, @p2, @p3")) & ")", Loja, titulo, inicio, final)
        ambiente.Consulta("UPDATE gw_produto SET happy_hour=@p1 WHERE idloja=@p0", Loja, titulo)
    End Sub

    ''' <summary>One unit posted on the counter, as the counter screen posts it; the row's discount.</summary>
    Private Function DescontoDoItem() As Double
        Dim vendas = ambiente.NovaVendas(Loja, NumeroCaixa)
        Assert.True(vendas.Abertura.VerificaCaixaAberto(0))
        With vendas.LancamentoDados
            .Modulo = ModuloSistema.BALCAO
            .CodigoAtendente = Operador
            .NomeAtendente = "ANA SOUZA"
            .CodigoProduto = Produto
            .NumeroTerminalLancamento = NumeroCaixa
            .ObservacaoPedido = ""
            .Quantidade = 1
            .SetorLancamentoPedido = SetorLancamento.CAIXA
            .TipoProduto = TipoProdutoVenda.INTEIRO
        End With
        Assert.True(vendas.GravaProdutoVenda(SetorLancamento.CAIXA, False, False))
        Return CDbl(ambiente.Consulta("SELECT desconto FROM gw_vendas WHERE idloja=@p0 AND excluido=0", Loja).Rows.Cast(Of DataRow).Single()("desconto"))
    End Function

    <Fact>
    Public Sub RegraNoHorarioDaDesconto_ForaDoHorarioNao()
        Dim agora = CDate(ambiente.Consulta("SELECT NOW()").Rows(0)(0)).TimeOfDay
        ' An hour either side of now, within the day (a window that takes in midnight is left out).
        CadastraRegra("HAPPY AGORA", TimeSpan.FromTicks(Math.Max(0, agora.Add(TimeSpan.FromHours(-1)).Ticks)),
                      TimeSpan.FromTicks(Math.Min(New TimeSpan(23, 59, 59).Ticks, agora.Add(TimeSpan.FromHours(1)).Ticks)))
        Assert.Equal(2.0, DescontoDoItem(), 2)

        ambiente.LimpaLoja(Loja, "gw_vendas", "gw_produto_happy")
        ' Hours of the other half of the day than now, not taking in midnight.
        If agora.Hours < 12 Then CadastraRegra("HAPPY FORA", New TimeSpan(13, 0, 0), New TimeSpan(23, 0, 0)) Else CadastraRegra("HAPPY FORA", New TimeSpan(1, 0, 0), New TimeSpan(11, 0, 0))
        Assert.Equal(0.0, DescontoDoItem(), 2)
    End Sub

End Class
