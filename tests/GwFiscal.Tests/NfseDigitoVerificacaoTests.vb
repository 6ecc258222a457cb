Imports CytaRio
Imports Xunit

''' <summary>
''' An NFS-e as cls_nfse records it after the city hall approves it (Funcoes.FiscalGravaDadosFiscal with the note's verification
''' code): the cancel (Emissor.Funcoes, NFSeCancelamentoNota) reads that code back from gw_fiscal.dig_val.
''' </summary>
Public Class NfseDigitoVerificacaoTests
    Implements IClassFixture(Of AmbienteFiscal)

    Private ReadOnly ambiente As AmbienteFiscal

    Public Sub New(a As AmbienteFiscal)
        ambiente = a
        ambiente.LimpaLojas()
    End Sub

    <Fact>
    Public Sub NfseGravadaGuardaOCodigoQueOCancelamentoLe()
        Dim utilitarios As New Funcoes
        utilitarios.FiscalGravaDadosFiscal(AmbienteFiscal.Loja, "LOJA", "RAZAO", AmbienteFiscal.NumeroCaixa, 431, Nothing, 7, "ANA SOUZA",
                                           "2026-12-14 10:00:00", "2026-12-14", EmissorFiscalEnum.NFSE, "1", "88", "", 50D, StatusOperacaoEnum.Aprovado,
                                           "88", "GwFiscal/NFSE/88-nfse.pdf", "12", "AB12-CD34", HambienteTrabalhoEnum.Homologacao, "", ModuloVendaEnum.PDV, 0, 0, "", "")
        Dim nota = ambiente.Consulta("select * from gw_fiscal where idloja=@p0 and numero_pedido=@p1", AmbienteFiscal.Loja, 431)
        Assert.Equal(1, nota.Rows.Count)
        Assert.Equal("NFSE", nota.Rows(0)!emissor.ToString())
        Assert.Equal("AB12-CD34", nota.Rows(0)!dig_val.ToString())
    End Sub

End Class
