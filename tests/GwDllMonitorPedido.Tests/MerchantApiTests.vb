' Each test builds an AmbienteMarketplace (disposed by its Using), places orders or opens disputes
' on its marketplace, and drives the merchant API object from NovaApiMerchant. Each test then
' checks three things: the calls the marketplace recorded in Chamadas, the order and dispute
' statuses it reports, and the text the api keeps in Ocorrencia. Orders and disputes must exist on
' the marketplace before the api is asked about them, and a poll's events stay pending until
' Acknowledgment is called with them. The final store status test uses AmbienteVendas for the
' database and a separate marketplace from NovoMarketplace.
Imports GwDllMonitorPedido
Imports GwDllMonitorPedido.Ifood.Renegociacao
Imports GwEnum.RetornoIFood
Imports Xunit

''' <summary>The monitor's jobs on the iFood merchant API (040), against the stand-in on 127.0.0.1.</summary>
Public Class MerchantApiTests

    <Fact>
    Public Sub ApiRecusaSemArquivoDeLicenca()
        Using ambiente As New AmbienteMarketplace()
            ' The constructor itself throws a message containing "licença", and Chamadas stays
            ' empty, so the licence check runs before any HTTP call.
            Dim ex = Assert.ThrowsAny(Of Exception)(Function() New cls_funcoes_ifood_merchant_api_v1_0())
            Assert.Contains("licença", ex.Message)
            Assert.Empty(ambiente.Marketplace.Chamadas)
        End Using
    End Sub

    <Fact>
    Public Sub PedidoNovoChegaNoPollingEEReconhecido()
        Using ambiente As New AmbienteMarketplace()
            ambiente.Marketplace.ColocarPedido(AmbienteMarketplace.PedidoJson("ped-1", "loja-1", "1001"))
            Dim api = ambiente.NovaApiMerchant("loja-1")

            Dim eventos = api.GetPolling(Nothing).Result
            Assert.Single(eventos)
            Assert.Equal("ped-1", eventos(0).orderId)
            Assert.Equal("PLACED", eventos(0).fullCode)

            ' Acknowledgment takes the events returned by the poll; once they are acknowledged the
            ' marketplace has no pending events, so the next poll is empty.
            api.Acknowledgment(eventos).Wait()
            Assert.Equal(0, ambiente.Marketplace.EventosPendentes)
            Dim seguintes = api.GetPolling(Nothing).Result
            ' An empty poll is accepted either as Nothing or as an empty list.
            Assert.True(seguintes Is Nothing OrElse seguintes.Count = 0)
        End Using
    End Sub

    <Fact>
    Public Sub ObterPedidosNaoImportaNemConfirmaSemLicenca()
        ' The monitor's poll: the new order is fetched, but its products are looked up through 020's product
        ' class, which re-reads the licence file and refuses: the order is neither imported nor confirmed.
        Using ambiente As New AmbienteMarketplace()
            ambiente.Marketplace.ColocarPedido(AmbienteMarketplace.PedidoJson("ped-9", "loja-1", "1009"))
            Dim api = ambiente.NovaApiMerchant("loja-1")

            ' The order is fetched with a GET on its path but stays PLACED, so the failure comes
            ' after the fetch and before any confirmation. Ocorrencia then holds both the licence
            ' message and the order's raw JSON.
            Dim pedidos = api.ObterPedidos(False, 3).Result
            Assert.True(pedidos Is Nothing OrElse pedidos.Count = 0)
            Assert.Contains("licença", api.Ocorrencia)
            Assert.Contains("""id"":""ped-9""", api.Ocorrencia)
            Assert.Equal("PLACED", ambiente.Marketplace.StatusPedido("ped-9"))
            Assert.Contains(ambiente.Marketplace.Chamadas, Function(c) c.Metodo = "GET" AndAlso c.Caminho = "/order/v1.0/orders/ped-9")
        End Using
    End Sub

    <Fact>
    Public Sub PollingSemEventosNaoRetomaOPedidoDoPollingAnterior()
        ' After a poll that brought an order, a poll with no events (204) has no order to take up again.
        Using ambiente As New AmbienteMarketplace()
            ambiente.Marketplace.ColocarPedido(AmbienteMarketplace.PedidoJson("ped-8", "loja-1", "1008"))
            Dim api = ambiente.NovaApiMerchant("loja-1")
            ' This first poll fails on the licence as above, leaving ped-8 in Ocorrencia.
            api.ObterPedidos(False, 3).Wait()
            Assert.Contains("""id"":""ped-8""", api.Ocorrencia)
            api.Acknowledgment(api.GetPolling(Nothing).Result).Wait()
            ' The log is cleared so the checks below see only what the second poll writes.
            api.Ocorrencia = ""

            Dim pedidos = api.ObterPedidos(False, 3).Result
            Assert.True(pedidos Is Nothing OrElse pedidos.Count = 0)
            ' If the api had kept the earlier poll's order, ped-8 would show up here even though
            ' the marketplace sent no events.
            Assert.DoesNotContain("ped-8", api.Ocorrencia)
        End Using
    End Sub

    <Fact>
    Public Sub PollingSoTrazPedidosDaLojaConfigurada()
        Using ambiente As New AmbienteMarketplace()
            ambiente.Marketplace.ColocarPedido(AmbienteMarketplace.PedidoJson("ped-a", "loja-a", "2001"))
            ambiente.Marketplace.ColocarPedido(AmbienteMarketplace.PedidoJson("ped-b", "loja-b", "2002"))
            Dim eventos = ambiente.NovaApiMerchant("loja-b").GetPolling(Nothing).Result
            ' Comparing the whole array checks both that ped-b arrives and that the other store's
            ' ped-a does not.
            Assert.Equal({"ped-b"}, eventos.Select(Function(e) e.orderId).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub AceitarPreparoProntoEDespachoChegamAoMarketplace()
        Using ambiente As New AmbienteMarketplace()
            ambiente.Marketplace.ColocarPedido(AmbienteMarketplace.PedidoJson("ped-2", "loja-1", "1002"))
            Dim api = ambiente.NovaApiMerchant()

            Assert.True(api.SetConfirm("ped-2").Result)
            Assert.Equal("CONFIRMED", ambiente.Marketplace.StatusPedido("ped-2"))
            Assert.True(api.SetStartPreparation("ped-2").Result)
            Assert.True(api.SetReadToPickup("ped-2").Result)
            Assert.Equal("READY_TO_PICKUP", ambiente.Marketplace.StatusPedido("ped-2"))
            Assert.True(api.SetDispatch("ped-2").Result)
            Assert.Equal("DISPATCHED", ambiente.Marketplace.StatusPedido("ped-2"))
            ' Splitting each path on "/" and taking the last segment turns
            ' "/order/v1.0/orders/ped-2/confirm" into "confirm", so this checks the four actions
            ' and the order in which they were sent.
            Assert.Equal({"confirm", "startPreparation", "readyToPickup", "dispatch"},
                         ambiente.Marketplace.Chamadas.Where(Function(c) c.Caminho.StartsWith("/order/v1.0/orders/ped-2/")).Select(Function(c) c.Caminho.Split("/"c).Last()).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub CancelarComMotivoLevaMotivoECodigo()
        Using ambiente As New AmbienteMarketplace()
            ambiente.Marketplace.ColocarPedido(AmbienteMarketplace.PedidoJson("ped-3", "loja-1", "1003"))
            Dim api = ambiente.NovaApiMerchant()

            ' The reason and the code both go in the request body, the code as the JSON string
            ' "509".
            Assert.True(api.SetRequestCancellation("ped-3", "Loja sem entregador", "509").Result)
            Assert.Equal("CANCELLED", ambiente.Marketplace.StatusPedido("ped-3"))
            Dim chamada = ambiente.Marketplace.Chamadas.Single(Function(c) c.Caminho.EndsWith("/requestCancellation"))
            Assert.Contains("""reason"":""Loja sem entregador""", chamada.Corpo)
            Assert.Contains("""cancellationCode"":""509""", chamada.Corpo)
        End Using
    End Sub

    <Fact>
    Public Sub CancelarPedidoDesconhecidoFalhaEGuardaOcorrencia()
        Using ambiente As New AmbienteMarketplace()
            Dim api = ambiente.NovaApiMerchant()
            ' Reading .Result wraps the failure, so the WebApiException with the 404 for the
            ' unknown order is the inner exception. Ocorrencia is filled even though the call
            ' fails.
            Dim ex = Assert.ThrowsAny(Of Exception)(Function() api.SetRequestCancellation("nao-existe", "Teste", "501").Result)
            Dim erroApi = Assert.IsType(Of CytaRio.WebApiException)(ex.InnerException)
            Assert.Equal(Net.HttpStatusCode.NotFound, erroApi.StatusCode)
            Assert.False(String.IsNullOrEmpty(api.Ocorrencia))
        End Using
    End Sub

    <Fact>
    Public Sub CodigoDeAutorizacaoErradoNaoObtemToken()
        Using ambiente As New AmbienteMarketplace()
            ambiente.Marketplace.ColocarPedido(AmbienteMarketplace.PedidoJson("ped-4", "loja-1", "1004"))
            Dim api = ambiente.NovaApiMerchant()
            ' The authorization code is changed after the api was built, and SetConfirm then
            ' fails. So the code is read when the token is requested, and the failed token request
            ' means no confirm reaches the marketplace.
            api.configuracoes.Geral.IfoodAuthorizationCode = "codigo-errado"
            Assert.ThrowsAny(Of Exception)(Function() api.SetConfirm("ped-4").Result)
            Assert.Equal("PLACED", ambiente.Marketplace.StatusPedido("ped-4"))
        End Using
    End Sub

    <Fact>
    Public Sub DisputaDeCancelamentoAceitaERecusada()
        Using ambiente As New AmbienteMarketplace()
            ambiente.Marketplace.ColocarPedido(AmbienteMarketplace.PedidoJson("ped-5", "loja-1", "1005"))
            ambiente.Marketplace.ColocarPedido(AmbienteMarketplace.PedidoJson("ped-6", "loja-1", "1006"))
            Dim d1 = ambiente.Marketplace.AbrirDisputa("ped-5", "Pedido atrasado")
            Dim d2 = ambiente.Marketplace.AbrirDisputa("ped-6", "Mudei de ideia")
            Dim api = ambiente.NovaApiMerchant()

            ' 044's dispute screen takes the accept as done when the answer's content has its "status".
            Dim resposta = api.AceitarCancelamento(New HandshakeDispute With {.disputeId = d1}).Result
            ' The answer is indexed like a JSON object: its "content" holds the dispute's new
            ' "status".
            Assert.Equal("ACCEPTED", CStr(resposta("content")("status")))
            Assert.Equal("ACCEPTED", ambiente.Marketplace.StatusDisputa(d1))
            Assert.Equal("CANCELLED", ambiente.Marketplace.StatusPedido("ped-5"))
            ' Refusing needs a reason: without one nothing is sent.
            Assert.ThrowsAny(Of Exception)(Sub() api.RecusarCancelamento(New HandshakeDispute With {.disputeId = d2}).Wait())
            Assert.Equal("OPEN", ambiente.Marketplace.StatusDisputa(d2))
            api.RecusarCancelamento(New HandshakeDispute With {.disputeId = d2}, NegotiationReasons.HIGH_STORE_DEMAND, "Pedido já saiu").Wait()
            Assert.Equal("REJECTED", ambiente.Marketplace.StatusDisputa(d2))
            ' A dispute answered once can't be answered again.
            Assert.ThrowsAny(Of Exception)(Sub() api.RecusarCancelamento(New HandshakeDispute With {.disputeId = d1}, NegotiationReasons.HIGH_STORE_DEMAND).Wait())
        End Using
    End Sub

    <Fact>
    Public Sub ContraPropostaDeTempoRespondeADisputa()
        Using ambiente As New AmbienteMarketplace()
            ambiente.Marketplace.ColocarPedido(AmbienteMarketplace.PedidoJson("ped-8", "loja-1", "1008"))
            ' The map passed here sets the dispute's alternatives, keyed by alternative id with
            ' its type as the value.
            Dim disputa = ambiente.Marketplace.AbrirDisputa("ped-8", "Pedido atrasado",
                New Dictionary(Of String, String) From {{"alt-tempo", "ADDITIONAL_TIME"}, {"alt-reembolso", "REFUND"}})
            Dim api = ambiente.NovaApiMerchant()
            Dim d As New HandshakeDispute With {.disputeId = disputa}

            ' A refund proposal can't be answered with extra time: refused before any call.
            Assert.ThrowsAny(Of Exception)(Function() api.ContraPropostaTipoTempoAdicional(d, "alt-reembolso", type.REFUND, 10, NegotiationReasons.HIGH_STORE_DEMAND).Result)
            Assert.Empty(ambiente.Marketplace.Chamadas)
            ' An alternative the dispute doesn't offer is refused by the marketplace.
            Assert.ThrowsAny(Of Exception)(Function() api.ContraPropostaTipoTempoAdicional(d, "alt-outra", type.ADDITIONAL_TIME, 10, NegotiationReasons.HIGH_STORE_DEMAND).Result)
            Assert.Equal("OPEN", ambiente.Marketplace.StatusDisputa(disputa))

            api.ContraPropostaTipoTempoAdicional(d, "alt-tempo", type.ADDITIONAL_TIME, 10, NegotiationReasons.HIGH_STORE_DEMAND).Wait()
            ' An accepted counterproposal leaves the dispute in the state "ALTERNATIVE" followed
            ' by the chosen alternative id.
            Assert.Equal("ALTERNATIVE alt-tempo", ambiente.Marketplace.StatusDisputa(disputa))
        End Using
    End Sub

    <Fact>
    Public Sub PausarLojaFechaEReabreAoExcluirAPausa()
        Using ambiente As New AmbienteMarketplace()
            Dim api = ambiente.NovaApiMerchant()
            Dim aberta = api.ObterStatusMerchant("loja-7").Result
            Assert.True(aberta.Single().available)

            ' The id given here is the merchant id. The window runs from one minute ago to one
            ' hour ahead, so the pause is in effect at once; pausa.id is the new interruption's
            ' own id.
            Dim pausa = api.CriarInterrupcao(New RespostaInterruption With {
                .id = "loja-7", .description = "Pausa para reposição", .start = DateTime.UtcNow.AddMinutes(-1), .end = DateTime.UtcNow.AddHours(1)}).Result
            Assert.False(String.IsNullOrEmpty(pausa.id))
            Assert.Equal({"Pausa para reposição"}, ambiente.Marketplace.Interrupcoes("loja-7").ToArray())
            Dim fechada = api.ObterStatusMerchant("loja-7").Result.Single()
            ' While the pause lasts, the store reports available False and state CLOSED.
            Assert.False(fechada.available)
            Assert.Equal("CLOSED", fechada.state)
            Assert.Single(api.ObterListaDeInterrupcoes("loja-7").Result)

            ' Deleting the pause by merchant id and interruption id removes it, and the store
            ' reports itself available again.
            api.ExcluirInterrupcao("loja-7", pausa.id).Wait()
            Assert.Empty(ambiente.Marketplace.Interrupcoes("loja-7"))
            Assert.True(api.ObterStatusMerchant("loja-7").Result.Single().available)
        End Using
    End Sub

    <Fact>
    Public Sub StatusDasLojasIfoodListaALojaAberta()
        ' The monitor's store status poll (044 VerificaStatusLoja) over the store's IFOOD_2 app row; an open store's
        ' validations carry no message.
        Const Loja As Integer = 942
        Using ambiente As New AmbienteVendas(), marketplace = AmbienteMarketplace.NovoMarketplace()
            ambiente.LimpaLoja(Loja)
            ambiente.LimpaLoja(Loja, "mirevel_app")
            ambiente.CadastraConfiguracao(Loja, 1)
            ' The app row is IFOOD_2 with merchant_id loja-7. It carries the authorization code
            ' and verifier that AmbienteMarketplace exposes, and user_name 'Loja Sete', which
            ' becomes the store name checked below.
            ambiente.Consulta("INSERT INTO mirevel_app(idloja,empresa,user_name,password,merchant_id,ifood_token,ifood_refresh_token,ifood_authorizationCode," &
                              "ifood_authorizationCodeVerifier,ifood_userCode,excluido,app_importacao_automatica,app_imprimir_pedido,app_imprimir_expedicao," &
                              "app_imprimir_cartao,app_baixa_automatica,app_imprimir_danfe,app_enviar_email,nao_controlar_entrega) " &
                              "VALUES(@p0,'IFOOD_2','Loja Sete','','loja-7','','',@p1,@p2,'usuario-teste',0,0,0,0,0,0,0,0,0)",
                              Loja, AmbienteMarketplace.CodigoAutorizacao, AmbienteMarketplace.Verificador)
            Dim pedidos = CType(AmbienteMarketplace.AposLicenca(GetType(FuncoesApp.Funcoes), Loja), FuncoesApp.Funcoes)
            ' The field iFoodMerchantV_1_0 is set to a merchant API from
            ' AmbienteMarketplace.NovaApiMerchant, so the status poll talks to this test's
            ' marketplace.
            AmbienteMarketplace.DefineCampo(pedidos, "iFoodMerchantV_1_0", AmbienteMarketplace.NovaApiMerchant())

            Dim status = pedidos.ObterStatusLojas().Result

            ' The result is keyed by merchant id; an open store's entry has status OK.
            Assert.Equal(GwEnum.Enuns.StatusLojaMonitor.OK, status("loja-7").status)
            Assert.Equal("Loja Sete", status("loja-7").nomeLoja)
        End Using
    End Sub

    <Fact>
    Public Sub StatusDaLojaExigeMerchantId()
        Using ambiente As New AmbienteMarketplace()
            Dim api = ambiente.NovaApiMerchant()
            ' An empty merchant id throws a message naming MerchantId before any call is recorded.
            Dim ex = Assert.ThrowsAny(Of Exception)(Function() api.ObterStatusMerchant("").Result)
            Assert.Contains("MerchantId", ex.Message)
            Assert.Empty(ambiente.Marketplace.Chamadas)
        End Using
    End Sub

End Class
