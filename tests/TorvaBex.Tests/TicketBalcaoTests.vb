Imports System.Reflection
Imports CytaRio
Imports TorvaBex
Imports Xunit

''' <summary>
''' The counter's one-ticket-per-unit print with a barcode (Vendas.ImprimeTicket1A1Balcao, from 019's receipt): it reads the
''' licence file again first, so without one it stops there; behind that read, each ticket's row (GravaTicketCheckOut, as
''' the print calls it per unit) stores the EAN-13 code that the ticket prints. Store 9404, till 2.
''' </summary>
Public Class TicketBalcaoTests
    Implements IDisposable

    Private Const Loja As Integer = 9404
    Private Const NumeroCaixa As Integer = 2
    Private Const Operador As Integer = 7
    Private Const Produto As Integer = 504
    Private ReadOnly ambiente As New AmbienteVendas()

    Public Sub New()
        ambiente.LimpaLoja(Loja)
        ambiente.LimpaLoja(Loja, "gw_checkout_cupom")
        ambiente.CadastraConfiguracao(Loja, NumeroCaixa)
        ambiente.Consulta("UPDATE mirevel SET ticket_unitario=1, ticket_barra=1 WHERE idloja=@p0", Loja)
        ambiente.InsereOperador(Loja, Operador, "ANA", "SOUZA")
        ambiente.InsereProduto(Loja, Produto, "INGRESSO", 30D)
        ambiente.InsereAbertura(Loja, NumeroCaixa, Operador, "ANA SOUZA", 0D)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ambiente.LimpaLoja(Loja)
        ambiente.LimpaLoja(Loja, "gw_checkout_cupom")
        ambiente.Dispose()
    End Sub

    <Fact>
    Public Sub TicketComCodigoDeBarras_GravaOEan13ComDigito()
        Dim vendas = ambiente.NovaVendas(Loja, NumeroCaixa)
        Assert.True(vendas.Abertura.VerificaCaixaAberto(0))
        vendas.LancamentoDados.Modulo = ModuloSistema.BALCAO
        vendas.LancamentoDados.NumeroPedido = 8801
        Dim erro = Assert.ThrowsAny(Of Exception)(Function() vendas.ImprimeTicket1A1Balcao(8801))
        Assert.StartsWith("Arquivo de licença não foi encontrado!", erro.Message)

        ' Behind the read: the first of one unit's tickets, as the print's loop asks for it.
        vendas.cadastro.Produtos.IdLoja = Loja
        vendas.cadastro.Produtos.DadosGerais.CodigoProduto = Produto
        Dim codigo = CStr(GetType(Vendas).GetMethod("GravaTicketCheckOut", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(vendas, New Object() {1, 1}))

        Dim linha = ambiente.Consulta("SELECT id, codigo_barras, pacote_completo FROM gw_checkout_cupom WHERE idloja=@p0", Loja).Rows.Cast(Of DataRow).Single()
        Dim corpo = CLng(linha("id")).ToString("000000000000")
        Dim soma = Enumerable.Range(0, 12).Sum(Function(i) (AscW(corpo(i)) - 48) * If(i Mod 2 = 0, 1, 3))
        Assert.Equal(corpo & ((10 - soma Mod 10) Mod 10).ToString(), codigo)
        Assert.Equal(codigo, CStr(linha("codigo_barras")))
        Assert.Equal("1 de 1", CStr(linha("pacote_completo")))
    End Sub

End Class
