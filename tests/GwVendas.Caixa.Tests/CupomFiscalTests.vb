Imports CytaRio
Imports TorvaBex
Imports Xunit

''' <summary>
''' Issuing the fiscal coupon from the receipt (frm_recebimento_venda.EmissaoCupomFiscal -> GwFiscal.Emissor.Funcoes.EmitirCupom,
''' 048) with the SAT or the NFC-e as the till's emitter. Store 9509, till 12; a counter sale of 20,00.
''' </summary>
Public Class CupomFiscalTests
    Implements IDisposable

    Private ReadOnly caixa As New AmbienteCaixa(9509, 12, 29, "KARINA", "ROCHA")

    Public Sub New()
        caixa.Ambiente.InsereProduto(caixa.Loja, 709, "ESFIHA", 4D)
        caixa.AbreCaixa(50D)
        caixa.VendaNoBalcao(709, 5)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        caixa.Dispose()
    End Sub

    ''' <summary>The coupon goes into 048's issue, which re-reads the licence file: no coupon, the screen says why.</summary>
    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub EmissaoDoCupom_ParaNaLicencaDentroDoEmissor(sat As Boolean)
        caixa.DefineEmissor(sat:=sat, nfce:=Not sat)
        Using mensagens As New RespondeMensagens()
            Dim form As New GwVendas.frm_recebimento_venda
            form.NovoFormLoad()
            Assert.Equal("20,00", form.lblTotal.Text)
            Assert.False(form.EmissaoCupomFiscal())
            Assert.True(mensagens.Disse("Arquivo de licença não foi encontrado!"))
        End Using
        Assert.Equal(0, CInt(caixa.Ambiente.Consulta("SELECT COUNT(*) FROM gw_fiscal WHERE idloja=@p0", caixa.Loja).Rows(0)(0)))
    End Sub
End Class
