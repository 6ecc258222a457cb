Imports GwVendas
Imports Xunit

''' <summary>
''' The counter's order-ready SMS (frm_sms_controle_senha_balcao) and parking tickets (frm_estacionamento): the SMS send
''' checks the store's SMS balance first (GwFinanceiro.Financeiro.CarregaSaldoSms) and, with none, offers to buy credit and
''' sends nothing; a parking ticket is checked (ticket or plate, e-mail) before it is priced.
''' </summary>
Public Class BalcaoTests
    Implements IDisposable

    Private ReadOnly ambiente As New AmbienteMesas()

    Public Sub Dispose() Implements IDisposable.Dispose
        ambiente.Dispose()
    End Sub

    <Fact>
    Public Sub SmsSemSaldo_OfereceCreditoENaoEnvia()
        Using mensagens As New RespondeMensagens(DialogResult.No)
            Using tela As New frm_sms_controle_senha_balcao()
                AmbienteMesas.Chama(tela, "SmsEnviar")
            End Using
            Assert.Contains(mensagens.Textos, Function(t) t.Contains("Saldo insuficiente para envio"))
            Assert.DoesNotContain(mensagens.Textos, Function(t) t.Contains("Operação concluída com sucesso!"))
        End Using
    End Sub

    <Fact>
    Public Sub EstacionamentoSemTicket_Recusa()
        Using mensagens As New RespondeMensagens()
            Using tela As New frm_estacionamento()
                mensagens.Textos.Clear()
                Teclas.Campo(Of Control)(tela, "txtTicketPlaca").Text = ""
                Assert.False(tela.Validar())
                Assert.Contains(mensagens.Textos, Function(t) t.Contains("Ticket ou Placa não informado, operação cancelada!"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub EstacionamentoEmailInvalido_Recusa()
        Using mensagens As New RespondeMensagens()
            Using tela As New frm_estacionamento()
                mensagens.Textos.Clear()
                Teclas.Campo(Of Control)(tela, "txtTicketPlaca").Text = "ABC1D23"
                Teclas.Campo(Of Control)(tela, "txtEmail").Text = "cliente-sem-arroba"
                Assert.False(tela.Validar())
                Assert.Contains(mensagens.Textos, Function(t) t.Contains("Email inválido!"))
            End Using
        End Using
    End Sub
End Class
