Imports GwVendas
Imports Xunit

''' <summary>
''' Parking tickets (frm_estacionamento): a ticket is checked (ticket or plate, e-mail) before it is priced; the pricing
''' belongs to the outside parking system, whose stand-in (GwValetDLL.cls_valet) has none: the screen shows the code's own
''' "could not process" message and lists nothing. (The counter's order-ready SMS is in ClubeSmsTests.)
''' </summary>
Public Class BalcaoTests
    Implements IDisposable

    Private ReadOnly ambiente As New AmbienteMesas()

    Public Sub Dispose() Implements IDisposable.Dispose
        ambiente.Dispose()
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
    <Fact>
    Public Sub Estacionamento_CalculoSemSistemaDeEstacionamento_NaoLista()
        Using mensagens As New RespondeMensagens()
            Using tela As New frm_estacionamento()
                mensagens.Textos.Clear()
                Teclas.Campo(Of Control)(tela, "txtTicketPlaca").Text = "ABC1D23"
                tela.CalcularTicket()
                Application.DoEvents()
                Assert.True(mensagens.Disse("Não foi possível processar o ticket!"), mensagens.ToString())
                Assert.True(mensagens.Disse("O sistema do estacionamento não está configurado neste computador."), mensagens.ToString())
                Assert.Empty(tela.tickets)
                Assert.True(tela.Enabled)
            End Using
        End Using
    End Sub
End Class
