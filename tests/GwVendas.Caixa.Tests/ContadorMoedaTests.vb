Imports Xunit

''' <summary>The coin and note counter (frm_contador_moeda) that the till's closing opens for the cash count. Store 9507, till 10.</summary>
Public Class ContadorMoedaTests
    Implements IDisposable

    Private ReadOnly caixa As New AmbienteCaixa(9507, 10, 27, "IARA", "MELO")

    Public Sub Dispose() Implements IDisposable.Dispose
        caixa.Dispose()
    End Sub

    ''' <summary>3 notes of 10 and 4 coins of 0,05 make 30,20, which the confirmation hands back to the closing.</summary>
    <Fact>
    Public Sub ContaNotasEMoedas_EConfirmaOTotal()
        Using New RespondeMensagens()
            Dim form As New GwVendas.frm_contador_moeda
            form.NovoFormLoad()
            form.txtDezReais.txt.Text = "3"
            form.txtCincoCentavos.txt.Text = "4"
            form.CalculaValor()
            Assert.Equal("R$ 30,00", form.lblTotalNotas.Text)
            Assert.Equal("R$ 0,20", form.lblTotalMoeda.Text)
            Assert.Equal("R$ 30,20", form.lblTotalGeral.Text)
            form.ConfirmarValor()
            Assert.True(form.confirmacaoValor)
            Assert.Equal(30.2D, form.valorConfirmado)
        End Using
    End Sub
End Class
