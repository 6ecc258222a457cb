' Turns renegotiation polling events into orders for the caller. For each HANDSHAKE_DISPUTE or
' HANDSHAKE_SETTLEMENT event, the order comes from the stored JSON in gw_vendas_ifood when one row
' matches, otherwise from the order API, and TratarDadosPedido maps it. The event's metadata is
' reread as a typed dispute or settlement and attached to that order.
Imports System.Net.Http
Imports GwDllMonitorPedido.Ifood.Renegociacao
Imports GwEnum.RetornoIFood
Imports Newtonsoft.Json
Imports RestSharp

Partial Public Class cls_funcoes_ifood_merchant_api_v1_0

    Private Async Function TratarPedidoCancelamento(eventosPolling As List(Of RespostaPolling)) As Task(Of List(Of cls_pedido_geral))

        Dim listaPedidos As New List(Of cls_pedido_geral)

        ' Other event codes are ignored; with no match, the method returns an empty list without
        ' touching the database or the API.
        Dim _eventoPolling As List(Of RespostaPolling) = eventosPolling.FindAll(Function(ev) ev.fullCode = "HANDSHAKE_DISPUTE" OrElse ev.fullCode = "HANDSHAKE_SETTLEMENT")

        If _eventoPolling.Count > 0 Then

            Try

                For Each evento In _eventoPolling

                    Dim JsonAux = JsonConvert.SerializeObject(evento.metadata)

                    Dim dispute As HandshakeDispute = Nothing
                    Dim fechamento As HandshakeSettlement = Nothing

                    ' The metadata is serialised back to JSON so it can be deserialised into the
                    ' typed HandshakeDispute or HandshakeSettlement below.
                    Dim jsonX = JsonConvert.SerializeObject(evento.metadata)
                    Dim pedido = Nothing

                    Dim dtDados As DataTable = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_vendas_ifood WHERE correlationId='" & Replace(Replace(evento.orderId, "\", "\\"), "'", "''") & "'", CytaRio.TipoConexaoBancoDados.mysql, "", "evrafen")
                    Dim ex As Exception

                    ' Zero or several rows, or stored JSON that fails to parse (the exception is
                    ' swallowed), leave pedido as Nothing, which sends the lookup to the API.
                    If dtDados.Rows.Count = 1 Then
                        Try
                            pedido = JsonConvert.DeserializeObject(Of RespostaDetalhesPedido)(dtDados.Rows(0).Item("json_original"))
                        Catch ex
                        End Try
                    End If

                    If IsNothing(pedido) Then
                        Dim retDetPed = Await ChamarApi(GwEnum.UrlIfoodMerchant & "/order/v1.0/orders/" & evento.orderId, New RespostaDetalhesPedido(), Nothing, Method.GET, "application/json", Nothing)
                        pedido = retDetPed("content")
                    End If

                    Dim dadosPedido = TratarDadosPedido(pedido)

                    If evento.fullCode = "HANDSHAKE_DISPUTE" Then

                        ' Each order gets a fresh list holding only this event's entry; the two
                        ' fullCode branches exclude each other.
                        dadosPedido.CancelamentoIfood = New List(Of RenegociacaoViewModel)
                        dispute = JsonConvert.DeserializeObject(Of HandshakeDispute)(jsonX)
                        dadosPedido.CancelamentoIfood.Add(New RenegociacaoViewModel With {.Evento = evento, .Handsahke = dispute})

                    End If

                    If evento.fullCode = "HANDSHAKE_SETTLEMENT" Then

                        dadosPedido.CancelamentoIfood = New List(Of RenegociacaoViewModel)
                        fechamento = JsonConvert.DeserializeObject(Of HandshakeSettlement)(jsonX)
                        dadosPedido.CancelamentoIfood.Add(New RenegociacaoViewModel With {.Evento = evento, .Settellment = fechamento})

                    End If

                    ' If an order with this numeroGuid is already listed, this event is dropped
                    ' after its lookup, so only the first event per order reaches the caller.
                    If Not listaPedidos.Any(Function(x) x.numeroGuid = evento.orderId) Then

                        listaPedidos.Add(dadosPedido)

                    End If

                Next

            Catch ex As Exception
                ' Any failure ends the whole batch, so orders built for earlier events are not
                ' returned.
                Throw ex
            End Try

        End If

        Return listaPedidos

    End Function

End Class
