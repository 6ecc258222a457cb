' Moves orders through the iFood merchant order API: it acknowledges polled events, fetches order
' details and posts the confirm, start-preparation and ready-to-pickup actions. Each method first
' awaits ObterToken and then sends its requests through ChamarApi, so the shared _token field is
' filled before any request goes out. ObterDetalhesPedido and SetConfirm then blank _token, while
' the other methods leave it set. Errors are rethrown to the caller.
Imports RestSharp

Partial Public Class cls_funcoes_ifood_merchant_api_v1_0

    Public Async Function Acknowledgment(eventosPolling As List(Of GwEnum.RetornoIFood.RespostaPolling)) As Task
        Try
            ' An empty list skips both the token fetch and the request, so nothing is sent.
            If eventosPolling.Count > 0 Then
                Await ObterToken().ConfigureAwait(False)
                ' The whole event list goes under a single "content" key, so one POST acknowledges
                ' every polled event at once.
                Dim corpoConfirmacao As New Dictionary(Of String, Object) From {{"content", eventosPolling}}

                Await ChamarApi($"{GwEnum.UrlIfoodMerchant}/order/v1.0/events/acknowledgment", Nothing, corpoConfirmacao, Method.POST, "application/json", Nothing).ConfigureAwait(False)

            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Private Async Function ObterDetalhesPedido(eventosPolling As List(Of GwEnum.RetornoIFood.RespostaPolling)) As Task(Of List(Of GwEnum.RetornoIFood.RespostaDetalhesPedido))
        Dim detalhesPedidos As New List(Of GwEnum.RetornoIFood.RespostaDetalhesPedido)
        Try
            ' ############ Buscar token ############
            Await ObterToken().ConfigureAwait(False)
            ' ############ Buscar detalhes do pedido ############
            For Each evento As GwEnum.RetornoIFood.RespostaPolling In eventosPolling
                Dim respostaPedido As New Dictionary(Of String, Object)

                ' One GET is sent per event, so events that share an orderId are fetched and added
                ' once each.
                respostaPedido = Await ChamarApi($"{GwEnum.UrlIfoodMerchant}/order/v1.0/orders/{evento.orderId}", New GwEnum.RetornoIFood.RespostaDetalhesPedido, Nothing, Method.GET, "application/json", Nothing)
                If Not IsNothing(respostaPedido) Then
                    ' A null response, or one without "content", is skipped, so the returned list
                    ' can be shorter than eventosPolling.
                    If respostaPedido.ContainsKey("content") Then
                        detalhesPedidos.Add(CType(respostaPedido("content"), GwEnum.RetornoIFood.RespostaDetalhesPedido)) 'RespostaDetalhesPedido
                    End If
                End If

            Next

            ' ############ remover token ############
            _token = ""

        Catch ex As Exception
            ' The token is cleared on failure as well, so a partial run does not leave it set.
            _token = ""

            Throw ex
        End Try

        Return detalhesPedidos

    End Function


    Public Async Function SetConfirm(pedidoIdIfood As String) As Task(Of Boolean)
        Try
            Await ObterToken().ConfigureAwait(False)

            Await ChamarApi($"{GwEnum.UrlIfoodMerchant}/order/v1.0/orders/{pedidoIdIfood}/confirm", Nothing, Nothing, Method.POST, "application/json", Nothing).ConfigureAwait(False)
            _token = ""
        Catch ex As Exception
            Throw ex
        End Try
        ' The result is True whenever the method returns; a failure surfaces as an exception,
        ' never as False.
        Return True
    End Function
    Public Async Function SetStartPreparation(pedidoIdIfood As String) As Task(Of Boolean)
        Try
            Await ObterToken().ConfigureAwait(False)

            Await ChamarApi($"{GwEnum.UrlIfoodMerchant}/order/v1.0/orders/{pedidoIdIfood}/startPreparation", Nothing, Nothing, Method.POST, "application/json", Nothing).ConfigureAwait(False)
        Catch ex As Exception
            Throw ex
        End Try
        Return True
    End Function
    Public Async Function SetReadToPickup(pedidoIdIfood As String) As Task(Of Boolean)
        Try
            Await ObterToken().ConfigureAwait(False)

            Await ChamarApi($"{GwEnum.UrlIfoodMerchant}/order/v1.0/orders/{pedidoIdIfood}/readyToPickup", Nothing, Nothing, Method.POST, "application/json", Nothing).ConfigureAwait(False)
        Catch ex As Exception
            Throw ex
        End Try
        Return True
    End Function

End Class
