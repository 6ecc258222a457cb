Imports GwVendas
Imports Xunit

''' <summary>
''' Parking tickets (frm_estacionamento): a ticket is checked (ticket or plate, e-mail) before it is priced; the pricing
''' belongs to the parking operator's system ([URLS] ESTACIONAMENTO, played by stubs/EstacionamentoServidor): without one
''' the screen shows the code's own "could not process" message and lists nothing. (The counter's order-ready SMS is in
''' ClubeSmsTests.)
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

    ''' <summary>
    ''' A ticket parked 95 minutes, priced by the operator's system at its 10,00 an hour (two started hours) less its
    ''' agreement's 25 % (the agreements brought in as the settings' button does), received by the screen, posted on the
    ''' order as the receipt posts it, and charged with the sale's payment (RecebimentoEstacionamento); its vehicle requested.
    ''' </summary>
    <Fact>
    Public Sub Estacionamento_TicketPrecificadoPelaEntradaECobradoNaVenda()
        Dim utilitarios As New CytaRio.Funcoes
        Using servidor As New EstacionamentoServidor.Servidor(0, 10D, 15)
            servidor.Entrada("ABC1D23", Date.Now.AddMinutes(-95))
            servidor.AdicionaConvenio(New EstacionamentoServidor.Convenio With {.Id = "7", .Nome = "CINEMA", .Porcentagem = 25D})
            utilitarios.GravaArquivoINI("", "URLS", "ESTACIONAMENTO", servidor.Url)
            Try
                Dim valet As New GwValetDLL.cls_valet
                valet.valet.IdLoja = AmbienteMesas.Loja
                Assert.True(valet.AtualizarConvenios(), valet.valet.Json)
                Dim tickets As List(Of GwOffice.Models.gw_estacionamento)
                Using mensagens As New RespondeMensagens()
                    Using tela As New frm_estacionamento()
                        ' The store as the receipt sets it before the screen's Load lists the agreements again.
                        tela.estacionamento.valet.IdLoja = AmbienteMesas.Loja
                        tela.CarregarConvenios()
                        tela.estacionamento.valet.NumeroPedido = 4401
                        Teclas.Campo(Of Control)(tela, "txtTicketPlaca").Text = "ABC1D23"
                        Teclas.Campo(Of Control)(tela, "cboConvenios").Text = "CINEMA"
                        tela.CalcularTicket()
                        tela.Receber()
                        tickets = tela.tickets
                    End Using
                    Assert.Empty(mensagens.Textos)
                End Using
                Dim ticket = tickets.Single()
                Assert.InRange(ticket.permanencia_minutos, 95, 96)
                Assert.Equal({20D, 5D, 15D}, {ticket.valor_subtotal, ticket.desconto, ticket.valor_total})
                valet.VerificarExcluirTicketLancando(ticket.ticket_placa, 4401, AmbienteMesas.Loja, True)
                Assert.True(valet.GravarTickets(ticket), valet.valet.Json)
                Using recebimento As New frm_recebimento_venda
                    recebimento.RecebimentoEstacionamento(4401, "ESPECIE")
                End Using
                Dim cobrado = ambiente.Consulta("SELECT valor_total, finalizado, forma_pagamento FROM gw_estacionamento WHERE idloja=@p0 AND excluido=0", AmbienteMesas.Loja).Rows.Cast(Of DataRow).Single()
                Assert.Equal(15D, CDec(cobrado("valor_total")))
                Assert.Equal(1, CInt(cobrado("finalizado")))
                Assert.Equal("ESPECIE", CStr(cobrado("forma_pagamento")))
                ' The report screen's vehicle request for the ticket reaches the operator's system.
                Assert.True(ambiente.VendasFuncoes.SolicitarManobrista("ABC1D23", 4401))
                Assert.Equal(4401L, servidor.Solicitacoes.Single(Function(s) s.TicketPlaca = "ABC1D23").NumeroPedido)
            Finally
                utilitarios.GravaArquivoINI("", "URLS", "ESTACIONAMENTO", "")
            End Try
        End Using
    End Sub
End Class
