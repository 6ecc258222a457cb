Imports GwVendas
Imports Xunit

''' <summary>
''' Parking tickets (frm_estacionamento): a ticket is checked (ticket or plate, e-mail) before it is priced; the pricing
''' belongs to the outside parking system, whose stand-in (GwValetDLL.cls_valet) has none: the screen shows the code's own
''' "could not process" message and lists nothing. (The counter's order-ready SMS is in ClubeSmsTests.)
''' </summary>
Public Class BalcaoTests
    Inherits TestesMesas

    ''' <summary>Checks a ticket typed with its e-mail (the screen refuses each time); returns what the screen said.</summary>
    Private Shared Function Valida(ticket As String, email As String) As RespondeMensagens
        Dim mensagens As New RespondeMensagens()
        Using mensagens
            Using tela As New frm_estacionamento()
                mensagens.Textos.Clear()
                Teclas.Campo(Of Control)(tela, "txtTicketPlaca").Text = ticket
                If email IsNot Nothing Then Teclas.Campo(Of Control)(tela, "txtEmail").Text = email
                Assert.False(tela.Validar())
            End Using
        End Using
        Return mensagens
    End Function

    <Fact>
    Public Sub EstacionamentoSemTicket_Recusa()
        Assert.True(Valida("", Nothing).Disse("Ticket ou Placa não informado, operação cancelada!"))
    End Sub

    <Fact>
    Public Sub EstacionamentoEmailInvalido_Recusa()
        Assert.True(Valida("ABC1D23", "cliente-sem-arroba").Disse("Email inválido!"))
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
