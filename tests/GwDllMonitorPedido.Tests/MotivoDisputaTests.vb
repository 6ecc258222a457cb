' Each test places an order and opens a dispute on it, then answers the dispute through the
' merchant API: a refusal, an accept, or a time or refund counterproposal. It then picks out the
' single recorded call whose path ends with the answer's route and checks that the store's reason
' or figures appear in that call's body. Only substrings of the body are checked, so the tests fix
' the values sent but not the full JSON layout.
Imports GwDllMonitorPedido
Imports GwDllMonitorPedido.Ifood.Renegociacao
Imports Xunit

''' <summary>The reason the store gives when it answers a cancellation dispute reaches the marketplace (iFood stand-in).</summary>
Public Class MotivoDisputaTests

    <Fact>
    Public Sub RecusaDeCancelamentoLevaOMotivoAoMarketplace()
        Using ambiente As New AmbienteMarketplace()
            ambiente.Marketplace.ColocarPedido(AmbienteMarketplace.PedidoJson("ped-31", "loja-1", "1031"))
            Dim disputa = ambiente.Marketplace.AbrirDisputa("ped-31", "Mudei de ideia")
            Dim api = ambiente.NovaApiMerchant()

            api.RecusarCancelamento(New HandshakeDispute With {.disputeId = disputa}, NegotiationReasons.HIGH_STORE_DEMAND, "Pedido já saiu").Wait()

            ' Single fails if there is no reject call for this dispute or more than one; the path
            ' is built from the dispute id the marketplace returned.
            Dim recusa = ambiente.Marketplace.Chamadas.Single(Function(c) c.Caminho.EndsWith("/disputes/" & disputa & "/reject"))
            Assert.Contains("Pedido já saiu", recusa.Corpo)
        End Using
    End Sub

    <Fact>
    Public Sub AceiteComMotivoLevaOMotivoAoMarketplace()
        Using ambiente As New AmbienteMarketplace()
            ambiente.Marketplace.ColocarPedido(AmbienteMarketplace.PedidoJson("ped-32", "loja-1", "1032"))
            Dim disputa = ambiente.Marketplace.AbrirDisputa("ped-32", "Pedido atrasado")
            Dim api = ambiente.NovaApiMerchant()

            ' This overload takes a reason and a free text; without them the accept carries
            ' neither.
            api.AceitarCancelamento(New HandshakeDispute With {.disputeId = disputa}, NegotiationReasons.HIGH_STORE_DEMAND, "Cozinha parada").Wait()

            Dim aceite = ambiente.Marketplace.Chamadas.Single(Function(c) c.Caminho.EndsWith("/disputes/" & disputa & "/accept"))
            ' Both the reason's enum name and the free text must be in the accept body.
            Assert.Contains("HIGH_STORE_DEMAND", aceite.Corpo)
            Assert.Contains("Cozinha parada", aceite.Corpo)
        End Using
    End Sub

    <Fact>
    Public Sub ContraPropostaDeTempoLevaOTempoAoMarketplace()
        Using ambiente As New AmbienteMarketplace()
            ambiente.Marketplace.ColocarPedido(AmbienteMarketplace.PedidoJson("ped-33", "loja-1", "1033"))
            Dim disputa = ambiente.Marketplace.AbrirDisputa("ped-33", "Pedido atrasado", New Dictionary(Of String, String) From {{"alt-tempo", "ADDITIONAL_TIME"}})
            Dim api = ambiente.NovaApiMerchant()

            ' The 15 minutes passed here go to the alternative's path.
            api.ContraPropostaTipoTempoAdicional(New HandshakeDispute With {.disputeId = disputa}, "alt-tempo", type.ADDITIONAL_TIME, 15, NegotiationReasons.HIGH_STORE_DEMAND).Wait()

            Dim proposta = ambiente.Marketplace.Chamadas.Single(Function(c) c.Caminho.EndsWith("/alternatives/alt-tempo"))
            ' The time is sent as a bare JSON number under "additionalTimeInMinutes", not as a
            ' string.
            Assert.Contains("""additionalTimeInMinutes"":15", proposta.Corpo)
        End Using
    End Sub

    <Fact>
    Public Sub ContraPropostaDeReembolsoLevaOValorAoMarketplace()
        Using ambiente As New AmbienteMarketplace()
            ambiente.Marketplace.ColocarPedido(AmbienteMarketplace.PedidoJson("ped-34", "loja-1", "1034"))
            Dim disputa = ambiente.Marketplace.AbrirDisputa("ped-34", "Item faltando", New Dictionary(Of String, String) From {{"alt-reembolso", "REFUND"}})
            Dim api = ambiente.NovaApiMerchant()

            ' The REFUND type matches the dispute's only alternative, so the call reaches the
            ' marketplace.
            api.ContraPropostaTipoReembolso(New HandshakeDispute With {.disputeId = disputa}, "alt-reembolso", type.REFUND, 1250).Wait()

            Dim proposta = ambiente.Marketplace.Chamadas.Single(Function(c) c.Caminho.EndsWith("/alternatives/alt-reembolso"))
            ' The body must hold the amount 1250 and the currency BRL.
            Assert.Contains("1250", proposta.Corpo)
            Assert.Contains("BRL", proposta.Corpo)
        End Using
    End Sub

End Class
