Imports GwFiscal
Imports Xunit

Partial Public Class SatCupomTests

    ''' <summary>
    ''' The product's fiscal group (PIS 0,65 %, COFINS 3 %, groups 01) goes into the sale's CF-e as the SAT takes its rates,
    ''' decimal with four places, and the SAT's coupon carries them with the amounts they give on the item's 13,00.
    ''' </summary>
    <Fact>
    Public Sub VendaComPisECofins_LevaAsAliquotasEOsValores()
        GravaVendaPaga(631, 2, 20)
        Dim sat = NovoSat(631)

        Assert.True(EnviaVenda(sat), sat.Resposta)
        LeCupom(sat, StatusOperacao.EMITIDO)

        Dim cupom = sat.ConteudoXmlCupomFiscal
        Assert.Contains("<pPIS>0.0065</pPIS>", cupom)
        Assert.Contains("<pCOFINS>0.0300</pCOFINS>", cupom)
        Assert.Contains("<vPIS>0.08</vPIS>", cupom)
        Assert.Contains("<vCOFINS>0.39</vCOFINS>", cupom)
    End Sub

End Class
