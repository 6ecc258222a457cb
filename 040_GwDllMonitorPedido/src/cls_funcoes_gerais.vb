' Turns general orders from the player apps into cls_produto_ifood records and writes each one
' through FuncoesPedidosIFOOD.GravaPolling. Along the way it fills in customer, address, payment
' and discount data. GravaPedidoTbMonitor is the public entry point. It clears the shared
' _ocorrencia field, runs the conversion loop, and throws if any order failed. Each order is
' converted inside its own Try, so one bad order does not stop the orders after it. Most text
' fields pass through RemoveAcentuacao and are then uppercased.
Imports CytaRio
Imports Newtonsoft.Json

Public Class cls_funcoes_gerais

    ''' <summary>
    ''' The conversion loop sets this when an order fails. Each new failure overwrites the one
    ''' before, so after a batch it holds only the last error. Nothing means every order was
    ''' converted.
    ''' </summary>
    Private _ocorrencia As GwOcorrencia

    Sub New()


    End Sub
    ''' <summary>
    ''' An empty list does nothing. Every error is rethrown as a plain Exception that carries only
    ''' the message, so the original exception type and stack trace do not reach the caller.
    ''' </summary>
    Sub GravaPedidoTbMonitor(pedidos As List(Of cls_pedido_geral))
        Try
            If pedidos.Count > 0 Then
                ' Cleared before each batch so that an error left over from an earlier call is not
                ' reported again.
                _ocorrencia = Nothing
                ConvertePedidoGeralParaTabelaIfood(pedidos)
                ' Orders written before and after the failing one stay written. This throw only
                ' reports that at least one order failed.
                If Not IsNothing(_ocorrencia) Then
                    Throw New Exception(_ocorrencia.ToString)
                End If
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' When entrada has items, saida is set to that same list reference, not a copy. A null or
    ''' empty entrada leaves saida as it was.
    ''' </summary>
    Private Sub ConverteDescontos(entrada As List(Of cls_beneficios), ByRef saida As List(Of cls_beneficios))

        If Not IsNothing(entrada) Then
            If entrada.Count > 0 Then
                saida = entrada
            End If
        End If

    End Sub


    ''' <summary>
    ''' For each order it builds a fresh product, serializes the order, fills customer and payment
    ''' data, attaches the discounts, and then calls GravaPolling twice. Errors are stored in
    ''' _ocorrencia instead of being thrown.
    ''' </summary>
    Private Sub ConvertePedidoGeralParaTabelaIfood(pedido As List(Of cls_pedido_geral))

        Dim _produtoIfood As New cls_produto_ifood
        Dim _jsonOriginal As String = ""
        ' A single event object and a single FuncoesPedidosIFOOD serve every order. Each pass
        ' overwrites the event's Code, CreatedAt and Id before it is used.
        Dim _evento_polling As New cls_evento_polling
        Dim _funcoesIfood As New FuncoesPedidosIFOOD

        Dim _disputID As String = ""

        For i = 0 To pedido.Count - 1
            Try
                ' A new product on each pass keeps fields from the previous order from carrying
                ' over.
                _produtoIfood = New cls_produto_ifood

                With _produtoIfood
                    .createdAt = ""
                    .deliveryDateTime = pedido(i).dataEntregaPedido
                    .deliveryFee = pedido(i).taxaEntrega
                    ' This reads the first payment entry. If the order has no payments, this line
                    ' throws and the order goes to the Catch.
                    .addtionalFees = pedido(i).FormaPagamento(0).acrescimo
                    .empresaIntegracao = pedido(i).playerApp.ToString
                    .id = pedido(i).identificacaoPedido
                    .preparationStartDateTime = Date.Now
                    .preparationTimeInSeconds = 0
                    .scheduled = pedido(i).agendamento
                    .shortReference = pedido(i).referencia
                    .statusPedido = StatusPollingEnum.PLACED
                    .subTotal = pedido(i).subtotal
                    ' Example: subtotal 50, taxaEntrega 8 and acrescimo 2 give a totalPrice of 60.
                    .totalPrice = Convert.ToDouble(pedido(i).subtotal + pedido(i).taxaEntrega) + pedido(i).FormaPagamento(0).acrescimo
                    .type = "DELIVERY"
                    .reference = pedido(i).referencia
                    .localizer.id = pedido(i).numeroLocalizador
                    .deliveryMethod.mode = pedido(i).modoEntrega.mode.ToString
                    .deliveryMethod.table = pedido(i).modoEntrega.table
                    .ocorrencia = pedido(i).ocorrencia
                    ' Single quotes are removed from the stored raw JSON, so It's becomes Its.
                    .jsonOriginal = pedido(i).jsonOriginal.Replace("'", "")
                    .pickupCode = pedido(i).codigo_coleta
                    .appId = pedido(i).appId
                    .DescontoParcial = pedido(i).DescontoParcial
                    .DescontoTotal = pedido(i).DescontoTotal
                    .NomeLoja = pedido(i).NomeLoja

                End With

                ' Cleared after copying so that the serialized order in _jsonOriginal does not
                ' contain the raw JSON a second time.
                pedido(i).jsonOriginal = ""

                _jsonOriginal = JsonConvert.SerializeObject(pedido(i))

                ' A counter pickup replaces the whole deliveryMethod object, so the mode and table
                ' copied from modoEntrega are dropped.
                If pedido(i).retiradaBalcao Then
                    _produtoIfood.deliveryMethod = New cls_deliveryMethod With {.mode = deliveryMethodModeEnum.TAKEOUT.ToString}
                End If

                ' Both helpers write straight into _produtoIfood. Any exception they throw ends
                ' this order in the Catch below.
                ConverteDadosCliente(pedido(i).DadosCliente, _produtoIfood)
                ConverteDadosPagamento(pedido(i).FormaPagamento, _produtoIfood)

                ' The code is PLACED for every order, whatever its statusPedido.
                _evento_polling.Code = "PLACED"
                _evento_polling.CreatedAt = pedido(i).dataPedido
                _evento_polling.Id = pedido(i).numeroPedidoPlayer

                With _funcoesIfood

                    ' The product is attached here, so the discounts assigned next and the
                    ' GravaPolling calls act on this order.
                    .listaPedidos = _produtoIfood

                    ConverteDescontos(pedido(i).beneficio, .listaPedidos.benefits)

                    ' Two writes for each order: first with IMPORTADO, then with the order's own
                    ' status. Both use the same event and serialized JSON.
                    .GravaPolling(StatusPollingEnum.IMPORTADO, pedido(i).identificacaoPedido, _evento_polling, _jsonOriginal, pedido(i).playerApp)
                    .GravaPolling(pedido(i).statusPedido, pedido(i).identificacaoPedido, _evento_polling, _jsonOriginal, pedido(i).playerApp)


                End With

            Catch ex As Exception
                ' The attached JSON is whatever the new product held when the failure happened. A
                ' failure before jsonOriginal was set therefore does not carry this order's raw
                ' JSON.
                _ocorrencia = New GwOcorrencia(ex.Message, "GwDllMonitorPedido", "cls_utilitatio_local", "ConvertePedidoGeralParaTabelaIfood", ex.StackTrace, _produtoIfood.jsonOriginal)
            End Try
        Next

    End Sub

    ''' <summary>
    ''' Appends one cls_PagamentoPedido for each payment entry to listaPedidos.payments, adding to
    ''' any payments already there. It returns True or throws. A null list throws and is rethrown
    ''' with only its message.
    ''' </summary>
    Private Function ConverteDadosPagamento(pagamento As List(Of cls_forma_pagamento), listaPedidos As cls_produto_ifood) As Boolean

        Try

            Dim _forma_pagamento As cls_forma_pagamento
            Dim _PagamentoPedido As New cls_PagamentoPedido
            Dim _funcoes As Funcoes

            _funcoes = New Funcoes

            For i = 0 To pagamento.Count - 1

                _forma_pagamento = New cls_forma_pagamento

                With _forma_pagamento
                    .bandeiraCartao = ""
                    .codigo_forma = pagamento(i).codigo_forma
                    .descricao = UCase(_funcoes.RemoveAcentuacao(pagamento(i).descricao, False, True, 0, False, False, False, False, False))
                    .integracao_codigo_pagamento = pagamento(i).integracao_codigo_pagamento
                    .pagamentoOnline = pagamento(i).pagamentoOnline
                    .tipo = UCase(_funcoes.RemoveAcentuacao(pagamento(i).tipo, False, True, 0, False, False, False, False, False))
                    .transacaoCartao = ""
                    .troco = pagamento(i).troco
                    .valor = pagamento(i).valor
                    .acrescimo = pagamento(i).acrescimo

                End With

                _PagamentoPedido = New cls_PagamentoPedido

                Dim forma As String = pagamento(i).descricao

                ' The check ignores case on the unnormalized description. Example:
                ' offline "CREDITO" becomes "CREDITO (MAQUINA)", while cash and online payments
                ' keep their description.
                If Not forma.ToUpper().Contains("DINHEIRO") Then

                    ' Online payments keep their description. Offline non-cash payments get the
                    ' machine suffix.
                    If pagamento(i).pagamentoOnline = True Then
                        forma = pagamento(i).descricao
                    Else
                        forma = pagamento(i).descricao + " (MAQUINA)"
                    End If

                End If

                With _PagamentoPedido

                    ' changeFor comes from troco, and prepaid copies pagamentoOnline, so online
                    ' payments are marked prepaid.
                    .changeFor = pagamento(i).troco
                    .code = pagamento(i).codigo_forma
                    .externalCode = pagamento(i).integracao_codigo_pagamento
                    .issuer = ""
                    .name = forma
                    .transaction = ""
                    .value = pagamento(i).valor
                    .prepaid = pagamento(i).pagamentoOnline

                End With

                listaPedidos.payments.Add(_PagamentoPedido)

            Next i
            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try


    End Function

    ''' <summary>
    ''' Fills listaPedidos.customer and listaPedidos.deliveryAddress from the client data. A null
    ''' dadosCliente or DadosEndereco throws, and it is rethrown as a plain Exception with the same
    ''' message.
    ''' </summary>
    Private Function ConverteDadosCliente(dadosCliente As cls_dados_cliente, listaPedidos As cls_produto_ifood) As Boolean

        Try

            Dim _dadosCliente As New cls_dados_cliente
            Dim _dadosEndereco As New cls_dados_endereco

            Dim separador() As String

            Dim _funcoes As Funcoes

            _funcoes = New Funcoes

            With _dadosEndereco
                .bairro = UCase(_funcoes.RemoveAcentuacao(dadosCliente.DadosEndereco.bairro, False, True, 0, False, False, False, False, False))
                .cep = UCase(_funcoes.RemoveAcentuacao(dadosCliente.DadosEndereco.cep, False, True, 0, False, False, False, False, False))
                .cidade = UCase(_funcoes.RemoveAcentuacao(dadosCliente.DadosEndereco.cidade, False, True, 0, False, False, False, False, False))
                .cliente_distancia = ""
                .cliente_latitude = ""
                .cliente_longitude = ""
                .complemento_endereco = UCase(_funcoes.RemoveAcentuacao(dadosCliente.DadosEndereco.complemento_endereco, False, True, 0, False, False, False, False, False))
                .uf = UCase(_funcoes.RemoveAcentuacao(dadosCliente.DadosEndereco.uf, False, True, 0, False, False, False, False, False))
                .endereco = UCase(_funcoes.RemoveAcentuacao(dadosCliente.DadosEndereco.endereco, False, True, 0, False, False, False, False, False))
                .endereco_numero = UCase(_funcoes.RemoveAcentuacao(dadosCliente.DadosEndereco.endereco_numero, False, True, 0, False, False, False, False, False))
                .obs_endereco = UCase(_funcoes.RemoveAcentuacao(dadosCliente.DadosEndereco.obs_endereco, False, True, 0, False, False, False, False, False))
            End With

            With _dadosCliente
                .codigoClienteApp = dadosCliente.codigo_cliente
                .cpf_cnpj = dadosCliente.cpf_cnpj

                ' Example: "021" is numeric and becomes 21. "21A" is not numeric and keeps its
                ' first two characters, "21".
                If IsNumeric(dadosCliente.ddd) Then
                    .ddd = CInt(dadosCliente.ddd)
                Else
                    .ddd = Mid(dadosCliente.ddd, 1, 2)
                End If

                .email = dadosCliente.email
                .nome_cliente = UCase(_funcoes.RemoveAcentuacao(dadosCliente.nome_cliente, False, True, 0, False, False, False, False, False))
                .nome_completo_cliente = UCase(_funcoes.RemoveAcentuacao(dadosCliente.nome_completo_cliente, False, True, 0, False, False, False, False, False))
                .sobrenome_cliente = UCase(_funcoes.RemoveAcentuacao(dadosCliente.sobrenome_cliente, False, True, 0, False, False, False, False, False))

                ' Example: an empty nome_cliente with the full name MARIA DA SILVA gives the name
                ' MARIA and the surname DA SILVA. If a surname SOUZA was already given, the pieces
                ' are appended to it, giving SOUZA DA SILVA.
                If dadosCliente.nome_cliente = "" And dadosCliente.nome_completo_cliente <> "" Then
                    separador = Split(dadosCliente.nome_completo_cliente, " ")

                    For i = 0 To separador.Length - 1
                        If i = 0 Then
                            .nome_cliente = UCase(_funcoes.RemoveAcentuacao(separador(i), False, True, 0, False, False, False, False, False))
                        Else
                            If .sobrenome_cliente = "" Then
                                .sobrenome_cliente = UCase(_funcoes.RemoveAcentuacao(separador(i), False, True, 0, False, False, False, False, False))
                            Else
                                .sobrenome_cliente += " " + UCase(_funcoes.RemoveAcentuacao(separador(i), False, True, 0, False, False, False, False, False))
                            End If
                        End If
                    Next

                End If

                .telefone = dadosCliente.telefone
                .DadosEndereco = _dadosEndereco

            End With

            ' The customer name comes from the full name, not from the split first name. The
            ' email, id, phone and tax number are copied unchanged.
            With listaPedidos.customer
                .email = dadosCliente.email
                .id = dadosCliente.codigo_cliente
                .name = UCase(_funcoes.RemoveAcentuacao(dadosCliente.nome_completo_cliente, False, True, 0, False, False, False, False, False))
                .phone = dadosCliente.telefone
                .taxPayerIdentificationNumber = dadosCliente.cpf_cnpj
            End With

            With listaPedidos.deliveryAddress

                .city = UCase(_funcoes.RemoveAcentuacao(dadosCliente.DadosEndereco.cidade, False, True, 0, False, False, False, False, False))
                ' Both complement and reference take obs_endereco, and complemento_endereco is not
                ' used for the delivery address.
                .complement = UCase(_funcoes.RemoveAcentuacao(dadosCliente.DadosEndereco.obs_endereco, False, True, 0, False, False, False, False, False))
                ' Example: street RUA A and number 10 give the formatted address RUA A 10, before
                ' accent removal and uppercasing.
                .formattedAddress = UCase(_funcoes.RemoveAcentuacao(dadosCliente.DadosEndereco.endereco & " " & dadosCliente.DadosEndereco.endereco_numero, False, True, 0, False, False, False, False, False))
                .neighborhood = UCase(_funcoes.RemoveAcentuacao(dadosCliente.DadosEndereco.bairro, False, True, 0, False, False, False, False, False))
                ' The postal code is the only address field copied without accent removal or
                ' uppercasing.
                .postalCode = dadosCliente.DadosEndereco.cep
                .reference = UCase(_funcoes.RemoveAcentuacao(dadosCliente.DadosEndereco.obs_endereco, False, True, 0, False, False, False, False, False))
                .state = UCase(_funcoes.RemoveAcentuacao(dadosCliente.DadosEndereco.uf, False, True, 0, False, False, False, False, False))
                .streetName = UCase(_funcoes.RemoveAcentuacao(dadosCliente.DadosEndereco.endereco, False, True, 0, False, False, False, False, False))
                .streetNumber = UCase(_funcoes.RemoveAcentuacao(dadosCliente.DadosEndereco.endereco_numero, False, True, 0, False, False, False, False, False))

            End With

            Return True


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

End Class
