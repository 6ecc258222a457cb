Imports CytaRio
Imports Xunit

''' <summary>
''' The sale's details of a card (frm_resumo_venda) and its conference slip. Store 9531, till 14. Card 501 holds 2 waters of
''' 4,00 as the card screen leaves them (posting on a card re-reads the licence file, so the rows are the counter engine's,
''' moved to the card).
''' </summary>
Public Class ResumoVendaCartaoTests
    Implements IDisposable

    Private Const Cartao As Integer = 501
    Private ReadOnly caixa As New AmbienteCaixa(9531, 14, 34, "MARTA", "COSTA")

    Public Sub New()
        caixa.ContaDeMesa(702, "AGUA", 4D, 50D, Cartao)
        caixa.Ambiente.Consulta("UPDATE gw_vendas SET modulo='CARTAO' WHERE idloja=@p0", caixa.Loja)
        caixa.Vendas.LancamentoDados.Modulo = ModuloSistema.CARTAO
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        caixa.Dispose()
    End Sub

    ''' <summary>
    ''' The conference slip's header (GeraCabecalhoRelatorio, as ImprirmirConferencia makes it: "Conferência" and the list's mode)
    ''' names the card's number as a card. The print itself stops at its licence re-read before the slip is queued.
    ''' </summary>
    <Fact>
    Public Sub Conferencia_DoCartao_ImprimeONumeroComoCartao()
        caixa.Vendas.LancamentoDados.MesaCartao = Cartao
        caixa.Vendas.CarregaVendaRealizadaListagem()
        Using mensagens As New RespondeMensagens()
            Dim resumo As New GwVendas.frm_resumo_venda
            resumo.NovoFormLoad()
            resumo.CarregaListagemProdutosVendidos(False)
            Dim cabecalho = resumo.GeraCabecalhoRelatorio("Conferência", resumo.ObterTipoDeLista())
            Assert.Contains("Cartao: <e>501</e>", cabecalho)
            Assert.DoesNotContain("Mesa:", cabecalho)
        End Using
    End Sub
End Class
