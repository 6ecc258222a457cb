Imports GwEnum
Imports GwEnum.RetornoIFood
Imports System.Threading
Imports Newtonsoft.Json
Imports GwEnum.Enuns
Imports System.Threading.Tasks
Imports CytaRio


Partial Public Class cls_funcoes_ifood_merchant_api_v1_0

    ''' <summary>
    ''' Função responsável por realizar a consulta dos pedidos no web service do ifood, normalizar as informações recebidos no monitor de pedido,
    ''' por fim adicionar na tabela MonitorPedido do banco de dados local.
    ''' Esta Tarefa deverá ser executada recorrentemente a cada um minuto para garantir a integridade do processo, pois é preciso consultar o web service a todo momento
    ''' para não perder um pedido que está em processo de integração com restaurante.
    ''' </summary>
    ''' <param name="testeJson">Caso passado o valor como true, processos desnecessários para o teste serão suprimidos.</param>
    Public Async Function ObterPedidos(Optional testeJson As Boolean = False, Optional appId As Integer = 0) As Task(Of List(Of cls_pedido_geral))
        Dim PedidosTratar As List(Of cls_pedido_geral) = Nothing
        Dim respostasPolling As New List(Of RespostaPolling)
        Dim msgOcorrencia As String = ""
        Dim evento As RespostaPolling = Nothing
        Dim pedidoGeral As cls_pedido_geral = Nothing
        ' Orders from any sales channel outside this list are acknowledged and dropped. They are
        ' neither confirmed nor saved.
        Dim codigos As String() = {"IFOOD", "IFOOD_APP", "IFOOD_SITE", "TOTEM"}
        Try

            ' Consultando o polling no web service do IFood
            ' Nestas consulta, pode ser que venha varioas informação referente a um mesmo código de pedido, por este motivo, as informações são enviadas para a posterior validação
            If (Not testeJson) Then
                ' A poll with no events leaves no orders, not the previous poll's.
                pedidosIfood = Nothing
                respostasPolling = Await GetPolling(Nothing).ConfigureAwait(False)
                If (IsNothing(respostasPolling) = False) Then
                    ' CONCLUDED and DISPATCHED events are acknowledged up front so they are not
                    ' polled again. They are still passed on to the detail fetch below.
                    Dim Acknowledgment1 = respostasPolling.FindAll(Function(e) e.fullCode = "CONCLUDED" Or e.fullCode = "DISPATCHED")
                    If (Not IsNothing(Acknowledgment1)) Then
                        If (Acknowledgment1.Count > 0) Then
                            Await Acknowledgment(Acknowledgment1).ConfigureAwait(False)
                        End If
                    End If

                    ' Handshake dispute and settlement events are kept out of the detail fetch.
                    ' They go to TratarPedidoCancelamento further down, which works from the full
                    ' polling list.
                    Dim ObterDetalhesPedido2 = respostasPolling.FindAll(Function(ev) ev.fullCode <> "HANDSHAKE_DISPUTE" AndAlso ev.fullCode <> "HANDSHAKE_SETTLEMENT")
                    pedidosIfood = Await ObterDetalhesPedido(ObterDetalhesPedido2).ConfigureAwait(False)
                End If

            End If

            ' pedidosIfood is a class field, so in test mode it must already be filled before this
            ' call. Returning here skips the cancellation step and the token reset at the end.
            If (IsNothing(pedidosIfood)) Then Return New List(Of cls_pedido_geral)

            ' se a lista de pedidos não for nulo e maior que zero, será feito uma varredura nos pedidos para normalizar o objeto para ser adicionado o Monitor de pedido 
            If (pedidosIfood.Count > 0) Then

                PedidosTratar = New List(Of cls_pedido_geral)
                msgOcorrencia = ""

                For Each pedido In pedidosIfood

                    Try

                        pedidoGeral = Nothing

                        If (Not codigos.Any(Function(e) e = pedido.salesChannel)) Then
                            ' Every polled event for the discarded order is acknowledged, not just
                            ' the latest one.
                            Dim eventosDescartados = respostasPolling.FindAll(Function(e) e.orderId = pedido.id)
                            Await Acknowledgment(eventosDescartados).ConfigureAwait(False)
                            Continue For
                        End If

                        ' Tratando o objeto que chega do web service e gerando o objeto de json personalizado do Valdenor
                        ' a que estiver em processo tardio, ou seja, já mudou o status no monitor e estiver novamente com status de novo
                        ' será descartado o processo, portanto, deve ser feita uma consulta para verificar se o processo está entre as possibilidades aceitas pelo In Método TratarDadosPedido
                        pedidoGeral = TratarDadosPedido(pedido)
                        pedidoGeral.appId = appId

                        If Not IsNothing(pedidoGeral.beneficio) Then
                            ' verificar se há beneficios de kit para descontar o valor do taxa de entrega do delivery
                            Dim beneficios = pedidoGeral.beneficio.Where(Function(x) x.Target = "DELIVERY_FEE" And x.sponsorshipValues.MERCHANT > 0).ToList()
                            If (Not IsNothing(beneficios)) Then
                                Dim valor_total_Beneficio As Double = 0
                                ' somando os valores
                                If (beneficios.Count > 0) Then
                                    For Each beneficio In beneficios
                                        valor_total_Beneficio += CDbl(beneficio.sponsorshipValues.MERCHANT)
                                    Next
                                    ' The delivery fee and the delivery mode value are both
                                    ' reduced by the same total, so they stay in step.
                                    pedidoGeral.taxaEntrega -= valor_total_Beneficio
                                    pedidoGeral.modoEntrega.value -= valor_total_Beneficio

                                    ' verificando se o valor final não ficou negativo
                                    If pedidoGeral.taxaEntrega < 0 Then pedidoGeral.taxaEntrega = 0
                                    If pedidoGeral.modoEntrega.value < 0 Then pedidoGeral.modoEntrega.value = 0

                                    ' removendo os beneficios sponsorshipValues MERCHANT para evitar repetição de cálculo
                                    pedidoGeral.beneficio.RemoveAll(Function(x) x.Target = "DELIVERY_FEE" And x.sponsorshipValues.MERCHANT > 0)
                                End If
                            End If
                        End If

                    Catch ex As ExceptionIfood

                        ' With this exception the order is skipped, so it is not confirmed or
                        ' saved in this run.
                        msgOcorrencia += "Id Pedido Ifood: " & pedido.id.ToString & vbNewLine & ex.Message & vbNewLine

                        msgOcorrencia += "Número Pedido No Ifood: " & pedido.displayId & " Nome Do Cliente: " & pedido.customer.name

                        Continue For

                    Catch ex As Exception
                        msgOcorrencia += "Pedido estouro: " & JsonConvert.SerializeObject(pedido) & vbNewLine &
                            "Evento: " & JsonConvert.SerializeObject(evento) & vbNewLine + ex.Message

                        If Not String.IsNullOrEmpty(ex.StackTrace) Then msgOcorrencia += ex.StackTrace
                    End Try

                    Try

                        ' Caso o normalizador encontre um objeto do pedido geral, o mesmo será adicionado a lista de pedidos geral 
                        ' Caso o evento esteja preenchido, os valores do pedido do evento serão inseridos no objeto pedido que servirá de base para gerar o json que será inserido na tabela Monitor de pedido
                        ' Caso seja passado na URL de consulta a propriedade testeJSON como true, não será adicionado existirá consulta para atualizar o desconto do kit das métricas para o pedido tratado
                        If (testeJson = False) Then

                            If Not IsNothing(pedidoGeral) Then

                                ' tratando o evento 
                                If (Not IsNothing(respostasPolling)) Then
                                    ' localizando o último evento do pedido para gravar no banco
                                    evento = respostasPolling.FindLast(Function(e) e.orderId = pedido.Id)

                                    If (IsNothing(evento) = False) Then

                                        ' seja o status da própriamente liberado, se não for o ifood está se reportando a um status acima e ainda é preciso passar pelo processo da higienização do status para que o mesmo possa ser atualizado em seguida.
                                        If (Not [Enum].TryParse(evento.fullCode, pedidoGeral.statusPedido)) Then

                                            Await Acknowledgment(respostasPolling.FindAll(Function(e) e.orderId = pedido.id)).ConfigureAwait(False)

                                            pedidoGeral.statusPedido = StatusPollingEnum.PLACED

                                        End If

                                        ' evento de cancelamento 
                                        ' passando para o histórico e para o status atual do pedido(Esta informação é muito importante)
                                        If (IsNothing(evento.metadata) = False) Then
                                            If (evento.metadata.ContainsKey("CANCEL_REASON")) Then
                                                ' The cancel reason is stored in ocorrencia so the
                                                ' monitor shows why the order was cancelled.
                                                pedidoGeral.ocorrencia = utilitarios.RemoveAcentuacao(evento.metadata("CANCEL_REASON"), False, True, 0, False, False, False, False, False)
                                            End If
                                        End If

                                    End If

                                    ' BOX_ASSIGNED is reported to the monitor as PLACED. This
                                    ' check runs even when no event was found for the order.
                                    If (pedidoGeral.statusPedido = StatusPollingEnum.BOX_ASSIGNED) Then
                                        pedidoGeral.statusPedido = StatusPollingEnum.PLACED
                                    End If

                                End If


                            End If

                        End If

                        If (IsNothing(pedidoGeral) = False) Then

                            PedidosTratar.Add(pedidoGeral)

                            ' Each order is confirmed as soon as it is added, before the whole
                            ' batch is saved after the loop.
                            Await SetConfirm(pedidoGeral.numeroGuid)

                        End If

                    Catch ex As AggregateException

                        Dim e As AggregateException = ex

                        Dim strOcorrencia As String = ""

                        If (IsNothing(e.InnerExceptions) = False) Then

                            For Each ex2 As Exception In e.InnerExceptions

                                strOcorrencia += ex2.Message & vbNewLine

                            Next

                            ' Rethrowing here leaves the loop. The outer handler then records the
                            ' message, and the batch built so far is not saved.
                            Throw New Exception(strOcorrencia)

                        End If

                    Catch ex As Exception

                        msgOcorrencia += ex.Message & vbNewLine

                    End Try

                Next

                If (IsNothing(funcoesGerais)) Then funcoesGerais = New cls_funcoes_gerais

                funcoesGerais.GravaPedidoTbMonitor(PedidosTratar)

            End If

            ' This step runs on every call that gets this far, including test mode.
            Dim PedidoCancelamento = Await TratarPedidoCancelamento(respostasPolling)

            ' Handshake events are acknowledged only when at least one cancellation order comes
            ' back. Otherwise they stay unacknowledged for the next poll.
            If (PedidoCancelamento.Count > 0) Then

                If (IsNothing(PedidosTratar)) Then PedidosTratar = New List(Of cls_pedido_geral)
                PedidosTratar.AddRange(PedidoCancelamento)

                ' enviando o código do evento para o Ifood recepcionar efetuando a rotina AcknowLedgment
                Await Acknowledgment(respostasPolling.FindAll(Function(e) _
                  e.fullCode = StatusPollingEnum.HANDSHAKE_DISPUTE.ToString() OrElse _
                  e.fullCode = StatusPollingEnum.HANDSHAKE_SETTLEMENT.ToString()
                ))

            End If

            ' _ocorrencia is only overwritten when some order produced a message.
            If (Not String.IsNullOrEmpty(msgOcorrencia)) Then
                _ocorrencia = msgOcorrencia
            End If

        Catch ex As WebApiException

            Dim e As WebApiException = ex

            ' Web API error content is appended to any existing _ocorrencia rather than replacing
            ' it.
            _ocorrencia &= e.Content

        Catch ex As AggregateException

            Dim e As AggregateException = ex

            Dim strOcorrencia As String = ""

            If (IsNothing(e.InnerExceptions) = False) Then

                For Each ex2 As Exception In e.InnerExceptions

                    strOcorrencia += ex2.Message & vbNewLine

                Next

                _ocorrencia = strOcorrencia

            End If

        Catch ex As Exception

            Dim e As Exception = ex
            Dim menssagem As String = e.Message

            menssagem &= msgOcorrencia
            msgOcorrencia = ""

            _ocorrencia = menssagem

        End Try

        ' The token and the general functions instance are cleared after every run that reaches
        ' this point, including runs that ended in an exception.
        _token = ""
        funcoesGerais = Nothing

        ' PedidosTratar can be Nothing when there were no orders and no cancellations, so callers
        ' must handle Nothing as well as an empty list.
        Return PedidosTratar

    End Function

End Class
