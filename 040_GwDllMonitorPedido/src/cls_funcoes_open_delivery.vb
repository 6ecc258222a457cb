' Pulls new orders from a delivery API over REST and converts them into the system's own order
' model: customer, address, discounts, payments, delivery mode and products. ObterPedidos drives
' the flow. ObterToken refreshes the bearer token kept in _token, GetPolling reads pending events
' and GetOrderDetails fetches each order. The Tratar* methods then map the order's parts, the
' result is stored through cls_funcoes_gerais, and the events are acknowledged. Product mapping
' looks products up in the local register through the shared cadastro and dadosLicenca fields, to
' tell pizzas and combos from plain products. AlterarStatus and CancelarPedido post state changes
' for one order, using whatever token the instance holds at that moment.
Imports System.Net
Imports System.Net.Http
Imports GwCadastro
Imports MireVel
Imports GwLicenca.Gw
Imports CytaRio
Imports TorvaBex
Imports GwDllMonitorPedido.OpenDelivery
Imports GwDllMonitorPedido.OpenDelivery.Authentication
Imports GwDllMonitorPedido.OpenDelivery.Event
Imports GwDllMonitorPedido.OpenDelivery.Order
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Converters
Imports RestSharp


''' <summary>
''' One instance serves one client id and secret. Its token and lookup objects are fields reused
''' across calls, so calls on the same instance share that state.
''' </summary>
Public Class cls_funcoes_open_delivery
    Dim _clientId As String
    Dim _clientSecret As String
    Dim _accessToken As String
    Dim _urlApi As String
    Dim utilitarios As New CytaRio.Funcoes
    Dim configuracoes As New MireVel.Configuracao.Funcoes
    ''' <summary>
    ''' Supplied by the caller and replaced by ObterToken once it is empty or expired. ObterToken
    ''' reads its access_token without a Nothing check, so the constructor must receive an object
    ''' here. Each API request except authentication sends it as a Bearer header.
    ''' </summary>
    Dim _token As cls_access_token
    ''' <summary>
    ''' Filled by DefinirHambiente from the SERVIDOR section of the INI file. When True,
    ''' AutenticarAsync strips "/sb/v1" from the base URL to build the token endpoint.
    ''' </summary>
    Dim _homologacao As Boolean = False
    Dim enumConverter As New StringEnumConverter(camelCaseText:=False)
    ''' <summary>
    ''' Scratch text shared by several catch blocks. Each of them writes the failing method's name
    ''' plus the inner message here before throwing a new exception with it.
    ''' </summary>
    Dim MensagemErro As String = ""
    ''' <summary>
    ''' Product register created on demand by ProdutoEspecial and TratarProdutosPizza.
    ''' TratarProdutosPizza sets it back to Nothing when it finishes its own mapping, so the next
    ''' lookup builds a fresh one.
    ''' </summary>
    Dim cadastro As Operacoes
    ''' <summary>
    ''' Created and loaded by ProdutoEspecial. TratarProdutosPizza reads Cliente(0) from it without
    ''' loading, so it depends on ProdutoEspecial having run first. TratarProdutos guarantees this,
    ''' because it only reaches the pizza path after ProdutoEspecial has returned "PIZZA".
    ''' </summary>
    Dim dadosLicenca As Licenca
    ''' <summary>
    ''' Collects the messages of orders whose mapping failed in ObterPedidos, appended with no
    ''' separator. ObterPedidos does not reset it, so callers clear it through Ocorrencia when they
    ''' need a fresh log.
    ''' </summary>
    Dim _ocorrencia As String
    ''' <summary>
    ''' Inserted between the base URL and every order or event path. The token URL in
    ''' AutenticarAsync is built without it.
    ''' </summary>
    Dim _versaoApi As String = "/v1"
    Property Ocorrencia As String
        Get
            Return _ocorrencia
        End Get
        Set(value As String)
            _ocorrencia = value
        End Set
    End Property

    ''' <summary>
    ''' The three strings must be non-empty or an ArgumentException is thrown. The token argument is
    ''' not checked here, although ObterToken later needs it to be an object.
    ''' </summary>
    Public Sub New(ByVal urlAPI As String, ByVal client_id As String, ByVal client_secret As String, ByVal token As cls_access_token)

        If String.IsNullOrEmpty(urlAPI) Then
            Throw New ArgumentException("Url Base da API passada para opendelivery não informada!")
        End If

        If String.IsNullOrEmpty(client_id) Then
            Throw New ArgumentException("Client Id passada para opendelivery não informada!")
        End If

        If String.IsNullOrEmpty(client_secret) Then
            Throw New ArgumentException("Client Secret passada para opendelivery não informada!")
        End If

        _clientId = client_id
        _clientSecret = client_secret
        _urlApi = urlAPI.TrimEnd("/")
        _token = token
        ' Reads the environment flag at construction so that _homologacao is set before any call.
        ' ObterToken reads it again before each token check.
        DefinirHambiente()
        ' This is a process-wide ServicePointManager setting. It restricts every connection made
        ' through that stack in the process to TLS 1.2, not only the requests of this class.
        System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls12

    End Sub

    ''' <summary>
    ''' The flag counts as homologation only when the INI value is exactly "1". The default "0", an
    ''' empty value or any other text leaves production mode.
    ''' </summary>
    Private Sub DefinirHambiente()
        Try
            Dim homologa As String = utilitarios.LeArquivoINI("", "SERVIDOR", "IFOOD_HOMOLOGA", "0")
            If homologa = "1" Then
                _homologacao = True
            Else
                _homologacao = False
            End If


        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Sends a GET to events:polling and deserializes the body into Polling objects. Any status
    ''' other than 200, including 204 with no events, returns the empty list created below instead
    ''' of throwing. A body of JSON null would give Nothing, which ObterPedidos checks for before
    ''' collecting acknowledgments.
    ''' </summary>
    Private Function GetPolling(ByVal eventType As EventTypeEnum) As List(Of Polling)
        Try
            Dim url As String = _urlApi & _versaoApi & "/events:polling"
            Dim retorno As New List(Of Polling)

            Dim request As New RestRequest()
            request.Method = Method.Get
            request.AddHeader("Content-Type", "application/json")
            request.AddHeader("Authorization", "Bearer " + _token.access_token)

            Dim response As RestResponse = utilitarios.WebService(url, request, 0, False)

            If response.StatusCode = HttpStatusCode.OK Then
                retorno = Newtonsoft.Json.JsonConvert.DeserializeObject(Of List(Of Polling))(response.Content)
            End If

            Return retorno
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Posts the collected events back as acknowledged. An empty list returns at once with no
    ''' request. Only 202 Accepted counts as success; any other status, 200 included, throws.
    ''' Because ObterPedidos calls this after storing the orders, such a throw happens once the
    ''' orders are already saved.
    ''' </summary>
    Private Sub Acknowledgment(ByVal events As List(Of [Event].Acknowledgment))
        Try
            If events.Count <= 0 Then
                Exit Sub
            End If

            Dim url As String = _urlApi & _versaoApi & "/events/acknowledgment"
            Dim request As New RestRequest()

            request.Method = Method.Post
            request.AddHeader("Content-Type", "application/json")
            request.AddHeader("Authorization", "Bearer " + _token.access_token)
            request.RequestFormat = DataFormat.Json
            request.AddBody(events)
            Dim response As RestResponse = utilitarios.WebService(url, request, 0, False)

            If response.StatusCode <> HttpStatusCode.Accepted Then
                Throw New Exception("Não foi possível reconhecer eventos da API OpenDelivery!")
            End If


        Catch ex As Exception
            Throw

        End Try
    End Sub

    ''' <summary>
    ''' Fetches one order by id. Any status other than 200 returns Nothing. ObterPedidos then skips
    ''' that event, and does not acknowledge it unless it was a CONCLUDED or DISPATCHED event
    ''' already queued.
    ''' </summary>
    Private Function GetOrderDetails(ByVal orderId As String) As OpenDelivery.Order.Order
        Try
            Dim url As String = _urlApi & _versaoApi & "/orders/" & orderId
            Dim retorno As OpenDelivery.Order.Order = Nothing

            Dim request As New RestRequest()
            request.Method = Method.Get
            request.AddHeader("Content-Type", "application/json")
            request.AddHeader("Authorization", "Bearer " + _token.access_token)

            Dim response As RestResponse = utilitarios.WebService(url, request, 0, False)

            If response.StatusCode = HttpStatusCode.OK Then
                retorno = Newtonsoft.Json.JsonConvert.DeserializeObject(Of OpenDelivery.Order.Order)(response.Content)
            End If

            Return retorno
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Picks the endpoint suffix from the status. Any status not listed, such as PLACED, falls to
    ''' Case Else and posts "/delivered". A result of 200 or 202 returns True. Other statuses are
    ''' logged with the response body and return False, while transport exceptions propagate.
    ''' </summary>
    Public Function AlterarStatus(ByVal pedidoOriginal As OpenDelivery.Order.Order, ByVal status As StatusPollingEnum) As Boolean
        Try
            Dim _acao As String = ""
            Dim params As New Dictionary(Of String, Object)

            Select Case status
                Case StatusPollingEnum.CONFIRMED
                    _acao = "/confirm"
                    ' The "s" sortable format gives "yyyy-MM-ddTHH:mm:ss" with no offset. The
                    ' value is taken from createdAt as it is stored on the order.
                    params.Add("createdAt", pedidoOriginal.createdAt.ToString("s"))
                    params.Add("orderExternalCode", pedidoOriginal.displayId)
                Case StatusPollingEnum.READY_TO_PICKUP
                    _acao = "/readyForPickup"
                Case StatusPollingEnum.DISPATCHED
                    _acao = "/dispatch"
                Case StatusPollingEnum.DELIVERED
                    _acao = "/delivered"
                Case Else
                    _acao = "/delivered"
            End Select

            Dim url As String = _urlApi & _versaoApi & "/orders/" & pedidoOriginal.id & _acao

            Dim retorno As OpenDelivery.Order.Order = Nothing
            Dim request As New RestRequest()

            request.Method = Method.Post
            request.AddHeader("Content-Type", "application/json")
            request.AddHeader("Authorization", "Bearer " + _token.access_token)
            ' Only the CONFIRMED case fills params. The other actions are posted with no body.
            If params.Count > 0 Then
                request.AddBody(JsonConvert.SerializeObject(params))
            End If

            Dim response As RestResponse = utilitarios.WebService(url, request, 0, False)

            If response.StatusCode = HttpStatusCode.OK OrElse response.StatusCode = HttpStatusCode.Accepted Then
                Return True
            Else
                utilitarios.GravaErroGeral(New Exception("Erro Open Delivery: " & response.Content), CytaRio.ModuloSistema.Integracao, False)
                Return False
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Asks the API to cancel an order. It uses the same success rule as AlterarStatus, 200 or 202,
    ''' but logs failures under ModuloSistema.Geral with the flag True instead of Integracao with
    ''' False.
    ''' </summary>
    Public Function CancelarPedido(ByVal orderId As String, ByVal motivo As String, ByVal codigo As Integer) As Boolean
        Try
            Dim url As String = _urlApi & _versaoApi & "/orders/" & orderId & "/requestCancellation"

            Dim request As New RestRequest()
            ' The integer becomes a CancelationCode by implicit enum conversion. ToString yields
            ' the member name, or just the digits when the number has no named member, for example
            ' 999 gives "999".
            Dim conversor As CancelationCode = codigo
            Dim params As New Dictionary(Of String, Object)

            request.Method = Method.Post
            request.AddHeader("Content-Type", "application/json")
            request.AddHeader("Authorization", "Bearer " + _token.access_token)
            ' The reason is sent after RemoveAcentuacao, so accented letters are altered before
            ' they reach the API.
            params.Add("reason", utilitarios.RemoveAcentuacao(motivo, False, True, 0, False, False, False, False, False))
            params.Add("code", conversor.ToString)
            params.Add("mode", "AUTO")
            If params.Count > 0 Then
                request.AddBody(JsonConvert.SerializeObject(params))
            End If

            Dim response As RestResponse = utilitarios.WebService(url, request, 0, False)
            If response.StatusCode = HttpStatusCode.OK OrElse response.StatusCode = HttpStatusCode.Accepted Then
                Return True
            Else
                utilitarios.GravaErroGeral(New Exception("Erro Open Delivery: " & response.Content), CytaRio.ModuloSistema.Geral, True)
                Return False
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns an empty cls_dados_endereco when the order has no delivery block or no delivery
    ''' address, as with takeout or indoor orders.
    ''' </summary>
    Private Function TratarEnderecoCliente(ByVal orderDetail As OpenDelivery.Order.Order) As cls_dados_endereco
        Dim clsEndereco As New cls_dados_endereco
        Try
            'dados do endereço do cliente
            If Not IsNothing(orderDetail.delivery) Then
                If Not IsNothing(orderDetail.delivery.deliveryAddress) Then
                    ' District, street and complement are stripped of accents and limited to 255
                    ' characters. The other fields are copied unchanged. Coordinates are read
                    ' whenever an address exists, so an address without coordinates raises an
                    ' exception here.
                    clsEndereco = New cls_dados_endereco With {
                        .bairro = utilitarios.TrataTextoSemAcentuacaoComLimitador(orderDetail.delivery.deliveryAddress.district, 255),
                        .cep = orderDetail.delivery.deliveryAddress.postalCode,
                        .cidade = orderDetail.delivery.deliveryAddress.city,
                        .endereco = utilitarios.TrataTextoSemAcentuacaoComLimitador(orderDetail.delivery.deliveryAddress.street, 255),
                        .endereco_numero = orderDetail.delivery.deliveryAddress.number,
                        .complemento_endereco = utilitarios.TrataTextoSemAcentuacaoComLimitador(orderDetail.delivery.deliveryAddress.complement, 255),
                        .obs_endereco = orderDetail.delivery.deliveryAddress.reference,
                        .cliente_latitude = orderDetail.delivery.deliveryAddress.coordinates.latitude,
                        .cliente_longitude = orderDetail.delivery.deliveryAddress.coordinates.longitude
                    }
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try

        Return clsEndereco
    End Function

    ''' <summary>
    ''' Returns an empty cls_dados_cliente when the order has no customer. Otherwise it also
    ''' attaches the mapped address and the delivery fee taken from total.otherFees.
    ''' </summary>
    Private Function TratarDadosCliente(ByVal orderDetail As OpenDelivery.Order.Order) As cls_dados_cliente
        Dim clsCliente As New cls_dados_cliente
        Try
            If Not IsNothing(orderDetail.customer) Then
                clsCliente = New cls_dados_cliente
                clsCliente.codigoClienteApp = orderDetail.customer.id
                clsCliente.cpf_cnpj = orderDetail.customer.documentNumber
                clsCliente.nome_cliente = orderDetail.customer.name
                clsCliente.sobrenome_cliente = orderDetail.customer.name
                ' The name is split at the first space, and the surname keeps that space. "Ana
                ' Maria Souza" gives nome_cliente "Ana" and sobrenome_cliente " Maria Souza". A
                ' one-word name leaves both fields holding the full name.
                If orderDetail.customer.name.Contains(" ") Then
                    clsCliente.nome_cliente = orderDetail.customer.name.Substring(0, orderDetail.customer.name.IndexOf(" "))
                    clsCliente.sobrenome_cliente = orderDetail.customer.name.Substring(orderDetail.customer.name.IndexOf(" "))
                End If
                ' The area code is fixed at "11" for every customer. The phone number itself is
                ' left whole, with only its spaces removed.
                clsCliente.ddd = "11"
                clsCliente.telefone = ""
                'tratando o telefone de contato do cliente
                If IsNothing(orderDetail.customer.phone) Then
                    ' A Phone object is written onto the order itself here. ObterPedidos later
                    ' reads orderDetail.customer.phone.number to build numeroLocalizador, and that
                    ' read needs an object to exist.
                    orderDetail.customer.phone = New Phone
                    orderDetail.customer.phone.number = ""
                Else
                    If Not String.IsNullOrEmpty(orderDetail.customer.phone.number) Then
                        ' Only spaces are removed from the number. For example, "12 345 678"
                        ' becomes "12345678", and dashes or brackets are kept.
                        clsCliente.telefone = orderDetail.customer.phone.number.Replace(" ", "")
                    End If
                End If
                clsCliente.nome_completo_cliente = orderDetail.customer.name
                clsCliente.DadosEndereco = TratarEnderecoCliente(orderDetail)
                clsCliente.taxaEntrega = orderDetail.total.otherFees.value
            End If

        Catch ex As Exception
            Throw ex
        End Try

        Return clsCliente
    End Function

    ''' <summary>
    ''' Builds one cls_beneficios per sponsor entry with a positive amount. The entry's value is the
    ''' whole discount amount, not the sponsor's share. The share goes only to the sponsorshipValues
    ''' field that matches the sponsor, MARKETPLACE or MERCHANT, and the other field gets 0.
    ''' </summary>
    Private Function TratarDadosBeneficio(ByVal orderDetail As OpenDelivery.Order.Order) As List(Of cls_beneficios)
        Dim lista As New List(Of cls_beneficios)
        Try
            If Not IsNothing(orderDetail.discounts) Then

                Dim shipped As List(Of SponsorShipeValue) = Nothing

                For Each desconto In orderDetail.discounts
                    If Not IsNothing(desconto.sponsorShipValues) Then
                        shipped = New List(Of SponsorShipeValue)
                        For Each desc In desconto.sponsorShipValues
                            ' The sponsor name is converted to SponsorshipType by implicit
                            ' conversion. A sponsor that is neither MARKETPLACE nor MERCHANT still
                            ' yields a benefit, but with 0 in both fields.
                            Dim origem As SponsorshipType = desc.name
                            Dim valorPercentualIfood As Double = Convert.ToDouble(desc.amount.value)

                            ' Worked case: a discount of 10 split into marketplace 6 and merchant
                            ' 4 yields two benefits, each with value 10. The first carries 6 on
                            ' the marketplace side and the second carries 4 on the merchant side.
                            If valorPercentualIfood > 0 Then
                                lista.Add(New cls_beneficios With {
                                    .value = desconto.amount.value,
                                    .Target = desconto.target.ToString(),
                                    .sponsorshipValues = New cls_sponsorshipValues() With {
                                    .IFOOD = IIf(origem = SponsorshipType.MARKETPLACE, valorPercentualIfood, 0),
                                    .MERCHANT = IIf(origem = SponsorshipType.MERCHANT, valorPercentualIfood, 0)
                                    }
                                })
                            End If
                        Next
                    End If
                Next
            End If

        Catch ex As Exception
            Throw ex
        End Try

        Return lista
    End Function

    ''' <summary>
    ''' Maps each payment method and then adds the marketplace-sponsored discounts as paid vouchers,
    ''' so those amounts count as money already received. Any exception is rethrown as a new one
    ''' whose message starts with this method's name.
    ''' </summary>
    Private Function TratarFormasPagamento(ByVal orderDetail As OpenDelivery.Order.Order) As List(Of cls_forma_pagamento)
        Dim listaMetodosPagto As List(Of cls_forma_pagamento) = Nothing
        Dim _MensagemErro As String = ""
        Try

            If Not IsNothing(orderDetail.payments) Then

                ' Each value is either "TIPO/DESCRICAO" or a single word that serves as both. The
                ' loop below splits on the slash.
                Dim metodosPgto As New Dictionary(Of String, String)
                metodosPgto.Add("CASH", "ESPECIE/DINHEIRO")
                metodosPgto.Add("CREDIT", "CREDITO")
                metodosPgto.Add("DEBIT", "DEBITO")
                metodosPgto.Add("MEAL_VOUCHER", "TICKET")
                metodosPgto.Add("FOOD_VOUCHER", "TICKET")
                metodosPgto.Add("PREPAID_REDEEM", "CORTESIA")
                metodosPgto.Add("DIGITAL_WALLET", "TICKET")
                metodosPgto.Add("PIX", "ESPECIE/DINHEIRO")
                metodosPgto.Add("OTHER", "ESPECIE/DINHEIRO")


                listaMetodosPagto = New List(Of cls_forma_pagamento)
                For Each pg In orderDetail.payments.methods
                    ' These defaults apply when the method name is not in the table: the
                    ' description stays "DINHEIRO" and the empty type becomes "ESPECIE" below.
                    Dim descricaoFormaPagamento As String = "DINHEIRO"
                    Dim tipoFormaPagamento As String = ""
                    Dim key As String = pg.method.ToString()
                    If metodosPgto.ContainsKey(key) Then
                        descricaoFormaPagamento = metodosPgto(key)
                        ' For example, "ESPECIE/DINHEIRO" gives type ESPECIE and description
                        ' DINHEIRO, as for CASH, PIX and OTHER. "CREDITO" gives CREDITO for both.
                        If descricaoFormaPagamento.Contains("/") Then
                            tipoFormaPagamento = descricaoFormaPagamento.Split("/")(0)
                            descricaoFormaPagamento = descricaoFormaPagamento.Split("/")(1)
                        Else
                            tipoFormaPagamento = metodosPgto(key)
                        End If
                    End If

                    Dim metPgto As New cls_forma_pagamento
                    metPgto.integracao_codigo_pagamento = key
                    metPgto.bandeiraCartao = pg.brand.ToString()
                    metPgto.troco = pg.changeFor
                    metPgto.valor = pg.value
                    metPgto.tipo = IIf(String.IsNullOrEmpty(tipoFormaPagamento), "ESPECIE", tipoFormaPagamento)
                    ' PREPAID payments override the table: the type is forced to CREDITO and the
                    ' description is a fixed paid-online text, whatever the method name is.
                    metPgto.pagamentoOnline = pg.type = PaymentMethodTypeEnum.PREPAID
                    If metPgto.pagamentoOnline Then
                        metPgto.descricao = "IFOOD ONLINE (PAGO)"
                        metPgto.tipo = "CREDITO"
                    Else
                        ' Payments still to be collected get the card brand between the
                        ' description and "(A RECEBER)", for example "CREDITO <brand> (A
                        ' RECEBER)". A payment mapped to DINHEIRO shows no brand.
                        If descricaoFormaPagamento <> "DINHEIRO" Then
                            metPgto.descricao = descricaoFormaPagamento & " " & pg.brand.ToString() & " (A RECEBER)"
                        Else
                            metPgto.descricao = descricaoFormaPagamento & " (A RECEBER)"
                        End If
                    End If

                    listaMetodosPagto.Add(metPgto)
                Next

            End If

            ' Only MARKETPLACE sponsor entries with a positive amount become extra payments.
            ' Merchant-funded discount is not turned into a payment here; it is only recorded by
            ' TratarDadosBeneficio.
            If Not IsNothing(orderDetail.discounts) Then
                If orderDetail.discounts.Count > 0 Then
                    For i = 0 To orderDetail.discounts.Count - 1
                        If IsNothing(orderDetail.discounts.Item(i).sponsorShipValues) Then Continue For
                        For Each desconto In orderDetail.discounts.Item(i).sponsorShipValues
                            If desconto.name = SponsorshipType.MARKETPLACE Then
                                If desconto.amount.value > 0 Then
                                    ' The voucher is marked as paid online with type CREDITO and
                                    ' no change due. Its value is that sponsor's amount, not the
                                    ' whole discount.
                                    Dim metPagto = New cls_forma_pagamento With {
                                        .descricao = "VOUCHER (PAGO)",
                                        .integracao_codigo_pagamento = "VOUCHER",
                                        .pagamentoOnline = True,
                                        .troco = 0,
                                        .valor = desconto.amount.value,
                                        .bandeiraCartao = "VOUCHER",
                                        .transacaoCartao = "VOUCHER",
                                        .tipo = "CREDITO"
                                    }
                                    listaMetodosPagto.Add(metPagto)
                                End If
                            End If
                        Next
                    Next
                End If
            End If


        Catch ex As Exception
            _MensagemErro = "Método de origem: TratarFormasPagamento" & vbNewLine & ex.Message
            Throw New Exception(_MensagemErro)
        End Try

        Return listaMetodosPagto
    End Function

    ''' <summary>
    ''' Translates the order type and its sub-mode into deliveryMethodIdEnum. INDOOR PLACE maps to
    ''' EXPRESS and TAB maps to TABLE. Any sub-mode or order type not handled leaves retorno at the
    ''' enum's zero value. TratarModoEntrega calls this only for TAKEOUT and INDOOR orders.
    ''' </summary>
    Private Function GetIdDeliveryMode(ByVal orderDetail As OpenDelivery.Order.Order) As deliveryMethodIdEnum
        Dim retorno As deliveryMethodIdEnum

        Select Case orderDetail.type
            Case OrderTypeEnum.DELIVERY
                retorno = deliveryMethodIdEnum.DEFAULT
            Case OrderTypeEnum.INDOOR
                If orderDetail.indoor.mode = IndoorTypeEnum.DEFAULT Then
                    retorno = deliveryMethodIdEnum.DEFAULT
                ElseIf orderDetail.indoor.mode = IndoorTypeEnum.PLACE Then
                    retorno = deliveryMethodIdEnum.EXPRESS
                ElseIf orderDetail.indoor.mode = IndoorTypeEnum.TAB Then
                    retorno = deliveryMethodIdEnum.TABLE
                Else

                End If
            Case OrderTypeEnum.TAKEOUT
                If orderDetail.takeout.mode = TakeoutTypeEnum.DEFAULT Then
                    retorno = deliveryMethodIdEnum.DEFAULT
                ElseIf orderDetail.takeout.mode = TakeoutTypeEnum.PICKUP_AREA Then
                    retorno = deliveryMethodIdEnum.PICKUP_AREA
                Else

                End If
            Case Else

        End Select
        Return retorno
    End Function

    ''' <summary>
    ''' A Nothing order or an unhandled type returns a new, empty cls_metodoEntrega. ObterPedidos
    ''' still reads its dataEntrega for dataEntregaPedido.
    ''' </summary>
    Private Function TratarModoEntrega(orderDetail As OpenDelivery.Order.Order) As cls_metodoEntrega
        Dim clsMetodoEntrega As New cls_metodoEntrega
        Try

            If Not IsNothing(orderDetail) Then
                Select Case orderDetail.type
                    Case OrderTypeEnum.DELIVERY
                        ' Only DELIVERY orders carry a fee value, taken from total.otherFees.
                        ' deliveredBy is MERCHANT only when the API says MERCHANT; any other value
                        ' maps to the other deliveredByEnum member.
                        clsMetodoEntrega = New cls_metodoEntrega With {
                            .deliveredBy = IIf(orderDetail.delivery.deliveredBy = DeliveredTypeEnum.MERCHANT, deliveredByEnum.MERCHANT, deliveredByEnum.IFOOD),
                            .id = deliveryMethodIdEnum.DEFAULT,
                            .mode = deliveryMethodModeEnum.DELIVERY,
                            .dataEntrega = orderDetail.delivery.estimatedDeliveryDateTime,
                            .value = orderDetail.total.otherFees.value,
                            .table = ""
                        }

                    Case OrderTypeEnum.TAKEOUT

                        clsMetodoEntrega = New cls_metodoEntrega With {
                            .deliveredBy = deliveredByEnum.NOT_APPLICABLE,
                            .id = GetIdDeliveryMode(orderDetail),
                            .mode = deliveryMethodModeEnum.TAKEOUT,
                            .dataEntrega = orderDetail.takeout.takeoutDateTime,
                            .table = ""
                        }

                    Case OrderTypeEnum.INDOOR


                        ' The table number is the indoor tab when one is present, and an empty
                        ' string otherwise, so table is never Nothing for indoor orders.
                        clsMetodoEntrega = New cls_metodoEntrega With {
                            .deliveredBy = deliveredByEnum.NOT_APPLICABLE,
                            .id = GetIdDeliveryMode(orderDetail),
                            .mode = deliveryMethodModeEnum.INDOOR,
                            .dataEntrega = orderDetail.indoor.indoorDateTime,
                            .table = IIf(String.IsNullOrEmpty(orderDetail.indoor.tab), "", orderDetail.indoor.tab)
                        }

                End Select

            End If

        Catch ex As Exception
            Throw
        End Try

        Return clsMetodoEntrega
    End Function

    ''' <summary>
    ''' Options whose external code is numerically 10000 are treated as free-text notes. Their names
    ''' are joined with new lines and the options are removed from the item. TratarProdutos calls
    ''' this before classifying and mapping the item, so these options never become add-ons or
    ''' product lookups.
    ''' </summary>
    Private Function TratarObservacao(ByVal itemPrincipal As OpenDelivery.Order.OrderItem) As String
        Try

            Dim observacao As String = String.Empty

            Dim itensPontuacao As New List(Of OpenDelivery.Order.Item)

            If Not IsNothing(itemPrincipal.options) Then
                If itemPrincipal.options.Count > 0 Then
                    For Each itensExtra In itemPrincipal.options
                        If IsNumeric(itensExtra.externalCode) Then
                            ' The comparison is numeric, so "10000.0" also matches.
                            ' TratarProdutoInteiro instead compares the item's code to the exact
                            ' text "10000".
                            If CDbl(itensExtra.externalCode) = 10000 Then
                                If String.IsNullOrEmpty(observacao) Then
                                    observacao = itensExtra.name
                                Else
                                    observacao &= vbNewLine & itensExtra.name
                                End If
                                itensPontuacao.Add(itensExtra)
                            End If
                        End If
                    Next
                    ' The removal happens after the loop because changing options inside its For
                    ' Each would break the enumeration. The items removed are the same objects
                    ' collected above.
                    itensPontuacao.ForEach(Sub(x) itemPrincipal.options.Remove(x))
                End If
            End If

            If Not String.IsNullOrEmpty(itemPrincipal.specialInstructions) And itemPrincipal.specialInstructions <> "" Then
                ' The special instructions come first. For example, instructions "no onion" plus a
                ' note option "well done" give "no onion", a new line, then "well done".
                observacao = itemPrincipal.specialInstructions + IIf(String.IsNullOrEmpty(observacao), "", vbNewLine & observacao)
            End If
            Return observacao
        Catch ex As Exception
            MensagemErro = "Método de origem: TratarObservacao" & vbNewLine & ex.Message
            Throw New Exception(MensagemErro)
        End Try
    End Function

    ''' <summary>
    ''' Splits a pizza item into flavours and add-ons by looking up each numeric option in the
    ''' product register. The first flavour becomes the main product and the rest go into Montagem.
    ''' An item with no options is handed to TratarProdutoInteiro instead.
    ''' </summary>
    Private Function TratarProdutosPizza(ByVal itemPrincipal As OpenDelivery.Order.OrderItem) As cls_produtos
        Dim produtoGw As New cls_produtos
        Try
            Dim quantiadePizza As Integer = 0
            Dim metadeUm As Double = itemPrincipal.quantity
            Dim qtdMetade As Decimal = 0
            Dim acrescimoTotal As Decimal = 0
            Dim listaProdutosMontagem As New List(Of cls_produtos_montagem)
            Dim listaProdutosAdicionais As New List(Of cls_produtos_adicionais)
            Dim _qtd As Double = 0
            Dim _valor As Decimal = 0

            If IsNothing(cadastro) Then
                cadastro = New Operacoes
            End If

            ' Requires dadosLicenca to be loaded already. In the flow from TratarProdutos,
            ' ProdutoEspecial has done this before the item was classified as a pizza.
            cadastro.Produtos.IdLoja = dadosLicenca.Cliente(0).DadosFiscais.IdLoja

            If Not IsNothing(itemPrincipal.options) Then
                For Each produto In itemPrincipal.options
                    If IsNumeric(produto.externalCode) Then
                        cadastro.Produtos.DadosGerais.CodigoProduto = CDbl(produto.externalCode)
                        ' A code that is not found is forced to count as a non-pizza, so it
                        ' becomes an add-on. A found product keeps whatever Pizza flag the lookup
                        ' set.
                        If Not cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.Remota, True, True, False, False, "", False) Then
                            cadastro.Produtos.DadosGerais.Pizza = False
                        End If

                        If cadastro.Produtos.DadosGerais.Pizza Then
                            listaProdutosMontagem.Add(New cls_produtos_montagem With {
                                .acrescimo = 0,
                                .codigo_produto = produto.externalCode,
                                .descricao_produto = produto.name,
                                .desconto = 0,
                                .quantidade = produto.quantity,
                                .valor_unitario = produto.unitPrice.value,
                                .subtotal = produto.totalPrice.value,
                                .total = produto.totalPrice.value
                            })
                        Else
                            listaProdutosAdicionais.Add(New cls_produtos_adicionais() With {
                                                       .acrescimo = 0,
                                                       .valor_unitario = produto.unitPrice.value,
                                                       .codigo_produto = produto.externalCode,
                                                       .total = produto.totalPrice.value,
                                                       .subtotal = produto.totalPrice.value,
                                                       .descricao_produto = produto.name,
                                                       .quantidade = produto.quantity
                                              }
                                )
                        End If

                    Else
                        ' Options with a non-numeric code cannot be looked up. They are kept as
                        ' add-ons with product code 0.
                        listaProdutosAdicionais.Add(New cls_produtos_adicionais() With {
                            .codigo_produto = 0,
                            .valor_unitario = produto.unitPrice.value,
                            .acrescimo = 0,
                            .total = produto.totalPrice.value,
                            .subtotal = produto.totalPrice.value,
                            .descricao_produto = produto.name,
                            .quantidade = produto.quantity
                        })
                    End If
                Next

                ' The flavour count drives the fraction. Zero flavours is treated as 1 so that the
                ' division below never divides by zero.
                quantiadePizza = listaProdutosMontagem.Count
                If quantiadePizza = 0 Then
                    quantiadePizza = 1
                End If


                ' Each flavour's share is 1/n with three decimals. The rounding remainder is added
                ' to the first flavour only, because metade is reset to 0 after the first pass.
                ' With 3 flavours: 0.333 each, remainder 1 - 0.999 = 0.001, so the first gets
                ' 0.334 and the fractions sum to 1.
                qtdMetade = utilitarios.FormataMoedaBrasil(1 / quantiadePizza, True, 3)

                Dim metade As Decimal = 1 - (qtdMetade * quantiadePizza)
                metade = utilitarios.FormataMoedaBrasil(metade, True, 3)
                For Each p In listaProdutosMontagem

                    _qtd = p.quantidade * metadeUm
                    ' The unit price becomes n times the flavour's option total, so that the
                    ' fraction times the unit price gives back that option's total. With two
                    ' flavours at 20 and 24, the unit prices are 40 and 48 and total_com_servico
                    ' is 0.5 × 40 = 20 and 0.5 × 48 = 24.
                    _valor = quantiadePizza * p.total
                    p.quantidade = qtdMetade + metade

                    p.valor_unitario = _valor
                    p.total_com_servico = p.quantidade * _valor
                    p.acrescimo = 0
                    p.total = 0
                    metade = 0
                Next

                ' When no option is a pizza flavour, the item is mapped as a plain product from
                ' its own fields, with no add-ons, and TratarProdutos then adds it only once.
                If listaProdutosMontagem.Count > 0 Then
                    produtoGw.codigo_produto = listaProdutosMontagem(0).codigo_produto
                    produtoGw.descricao_produto = listaProdutosMontagem(0).descricao_produto
                    produtoGw.total_com_servico = listaProdutosMontagem(0).total_com_servico
                    produtoGw.valor_unitario = listaProdutosMontagem(0).valor_unitario
                    produtoGw.quantidade = listaProdutosMontagem(0).quantidade
                    produtoGw.tipo_produto = TipoProdutoEnum.PIZZA
                    produtoGw.subtotal = listaProdutosMontagem(0).subtotal
                    produtoGw.Adicionais = listaProdutosAdicionais

                    ' The first flavour is removed after copying, so Montagem holds only the extra
                    ' flavours.
                    listaProdutosMontagem.Remove(listaProdutosMontagem(0))
                    produtoGw.Montagem = listaProdutosMontagem
                Else
                    produtoGw.codigo_produto = itemPrincipal.externalCode
                    produtoGw.descricao_produto = itemPrincipal.name
                    produtoGw.quantidade = itemPrincipal.quantity
                    produtoGw.tipo_produto = TipoProdutoEnum.INTEIRO
                    produtoGw.total = itemPrincipal.totalPrice.value
                    produtoGw.total_com_servico = itemPrincipal.totalPrice.value
                    produtoGw.valor_unitario = itemPrincipal.unitPrice.value
                End If

            Else


                ' This early return skips the reset below, so cadastro stays set when the item has
                ' no options.
                Return TratarProdutoInteiro(itemPrincipal)
            End If

            cadastro = Nothing
        Catch ex As Exception
            cadastro = Nothing
            MensagemErro = "Método de origem: TratarProdutosPizza" & vbNewLine & ex.Message
            Throw New Exception(MensagemErro)
        End Try
        Return produtoGw

    End Function

    ''' <summary>
    ''' Appends one option as an add-on of produtoGw and returns the same object. A non-numeric
    ''' external code leaves codigo_produto at 0, because TryParse writes 0 on failure.
    ''' </summary>
    Private Function IncluirItemAdicional(ByVal produtoGw As cls_produtos, ByVal itemPrincipal As OrderItem, ByVal itemOption As OpenDelivery.Order.Item) As cls_produtos
        Try
            If IsNothing(produtoGw.Adicionais) Then
                produtoGw.Adicionais = New List(Of cls_produtos_adicionais)
            End If
            Dim adicional As New cls_produtos_adicionais
            Long.TryParse(itemOption.externalCode, adicional.codigo_produto)
            adicional.descricao_produto = itemOption.name
            adicional.quantidade = itemOption.quantity
            adicional.valor_unitario = itemOption.unitPrice.value
            adicional.total = itemOption.totalPrice.value
            adicional.total_com_servico = itemOption.totalPrice.value
            adicional.acrescimo = 0
            adicional.subtotal = itemOption.totalPrice.value
            produtoGw.Adicionais.Add(adicional)
        Catch ex As Exception
            MensagemErro = "Método de origem: IncluirItemAdicional" & vbNewLine & ex.Message
            Throw New Exception(MensagemErro)
        End Try
        Return produtoGw
    End Function

    ''' <summary>
    ''' Maps an item as a plain product with its options as add-ons. Option quantities and totals
    ''' are multiplied by the item quantity on the order objects themselves.
    ''' </summary>
    Private Function TratarProdutoInteiro(ByVal itemPrincipal As OrderItem) As cls_produtos
        Dim produtoGw As New cls_produtos
        Dim temAdicional As Boolean = False
        Try
            ' Only the exact text "10000" marks a placeholder item. Such an item is replaced by
            ' its first option when it has options.
            If itemPrincipal.externalCode = "10000" Then
                'Um item especial que não é válido para integração com o GW
                'Verificar se possui itens dentro de si para obter os seus dados
                If Not IsNothing(itemPrincipal.options) Then
                    If itemPrincipal.options.Count > 0 Then
                        temAdicional = True
                    End If

                End If
            End If

            If temAdicional Then
                'Caso ele possua Itens extras no options, então o produto principal passará a ser o seu primeiro item
                produtoGw.codigo_produto = itemPrincipal.options(0).externalCode
                produtoGw.descricao_produto = itemPrincipal.options(0).name
                ' Worked case: an item with quantity 2 whose first option A has quantity 1 and
                ' unit price 30 gives a main product of quantity 2 with total 60.
                produtoGw.quantidade = itemPrincipal.quantity * itemPrincipal.options(0).quantity
                produtoGw.valor_unitario = itemPrincipal.options(0).unitPrice.value
                produtoGw.total = CDbl(itemPrincipal.options(0).unitPrice.value) * itemPrincipal.quantity
                produtoGw.total_com_servico = CDbl(itemPrincipal.options(0).unitPrice.value) * itemPrincipal.quantity
                produtoGw.tipo_produto = TipoProdutoEnum.INTEIRO
                produtoGw.Adicionais = New List(Of cls_produtos_adicionais)
                produtoGw.subtotal = CDbl(itemPrincipal.options(0).unitPrice.value) * itemPrincipal.quantity
                produtoGw.acrescimo = 0

                ' Every option, the first one included, is scaled and added as an add-on. With
                ' option B at unit price 5, the add-ons become A at 60 and B at 10.
                For Each acres In itemPrincipal.options
                    acres.quantity = acres.quantity * itemPrincipal.quantity
                    acres.totalPrice.value = CDbl(acres.unitPrice.value) * acres.quantity
                    IncluirItemAdicional(produtoGw, itemPrincipal, acres)
                Next


                ' This drops the add-on that duplicates the main product, leaving only B in the
                ' example. Single requires exactly one add-on with that code; none or several make
                ' it throw, and the item fails with this method's name in the message.
                produtoGw.Adicionais.Remove(produtoGw.Adicionais.Single(Function(adicional) adicional.codigo_produto = produtoGw.codigo_produto))

            Else
                ' A non-numeric or out-of-range code gives product code 0. The name, prices and
                ' add-ons are still kept.
                produtoGw.codigo_produto = IIf(Long.TryParse(itemPrincipal.externalCode, produtoGw.codigo_produto), produtoGw.codigo_produto, 0)
                produtoGw.descricao_produto = itemPrincipal.name
                produtoGw.quantidade = itemPrincipal.quantity
                produtoGw.valor_unitario = itemPrincipal.unitPrice.value
                produtoGw.total = itemPrincipal.totalPrice.value
                produtoGw.total_com_servico = itemPrincipal.totalPrice.value
                produtoGw.acrescimo = 0
                produtoGw.subtotal = itemPrincipal.totalPrice.value
                produtoGw.tipo_produto = TipoProdutoEnum.INTEIRO
                produtoGw.Adicionais = New List(Of cls_produtos_adicionais)
                If Not IsNothing(itemPrincipal.options) Then
                    For Each acres In itemPrincipal.options
                        ' For example, an option with quantity 1 on an item of quantity 3 becomes
                        ' an add-on with quantity 3 and total equal to its unit price × 3.
                        acres.quantity = acres.quantity * itemPrincipal.quantity
                        acres.totalPrice.value = CDbl(acres.unitPrice.value) * acres.quantity
                        IncluirItemAdicional(produtoGw, itemPrincipal, acres)
                    Next
                End If

            End If

        Catch ex As Exception
            MensagemErro = "Método de origem: TratarProdutoInteiro" & vbNewLine & ex.Message
            Throw New Exception(MensagemErro)
        End Try
        Return produtoGw
    End Function

    ''' <summary>
    ''' Returns "PIZZA" when the product found has the Pizza flag, "COMBO" when it has only the
    ''' Combo flag, and Nothing when it has neither or is not found. Pizza wins when both flags are
    ''' set.
    ''' </summary>
    Private Function ProdutoEspecial(ByVal codigoProduto As Integer) As String
        Try

            If IsNothing(cadastro) Then
                cadastro = New Operacoes
            End If
            If IsNothing(dadosLicenca) Then
                dadosLicenca = New Licenca
            End If
            ' The licence is reloaded on every call, and the store id is taken from its first
            ' client before each lookup.
            dadosLicenca.ObterDadosLicenca()
            cadastro.Produtos.IdLoja = dadosLicenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Produtos.DadosGerais.CodigoProduto = codigoProduto
            If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.Remota, True, True, False, False, "", False) Then
                If cadastro.Produtos.DadosGerais.Pizza Then
                    Return "PIZZA"
                ElseIf cadastro.Produtos.DadosGerais.Combo Then
                    Return "COMBO"
                Else

                End If
            Else
                Return Nothing
            End If

            Return Nothing

        Catch ex As Exception
            MensagemErro = "Método de origem: ProdutoEspecial" & vbNewLine & ex.Message
            Throw New Exception(MensagemErro)
        End Try


    End Function

    ''' <summary>
    ''' Classifies each order item as PIZZA, COMBO or INTEIRO and maps it. An ExceptionIfood passes
    ''' through unchanged. Other exceptions are rethrown with this method's name, and ObterPedidos
    ''' records the message and skips the order.
    ''' </summary>
    Private Function TratarProdutos(ByVal orderDetail As OpenDelivery.Order.Order) As List(Of cls_produtos)
        Dim listaProdutos As List(Of cls_produtos) = Nothing
        Dim observacao As String = String.Empty

        Try

            'TRATANDO OS PRODUTOS
            If Not IsNothing(orderDetail.items) Then
                listaProdutos = New List(Of cls_produtos)


                For Each produto In orderDetail.items
                    Dim clsProduto As cls_produtos = Nothing
                    ' tipoProduto lives on the order item itself and is reset at the start of each
                    ' pass, so it cannot carry an earlier value.
                    produto.tipoProduto = Nothing
                    observacao = String.Empty

                    If Not IsNothing(produto.options) Then
                        If produto.options.Count > 0 Then
                            Dim listaItens = New List(Of OpenDelivery.Order.Item)
                            Dim achou As Boolean = False
                            Dim mensagem As String = ""
                            For Each opcao In produto.options
                                ' Count > 0 means at least one other option shares this option's
                                ' code under a different name. That case aborts the whole order.
                                listaItens = produto.options.Where(Function(ob) ob.externalCode = opcao.externalCode AndAlso ob.name <> opcao.name).ToList()
                                If listaItens.Count > 0 Then
                                    achou = True
                                    Exit For
                                End If
                            Next
                            ' The message lists each option that clashes with the first
                            ' conflicting option found. The exception stops the whole order, not
                            ' just this item.
                            If achou Then
                                listaItens.ForEach(Sub(d) mensagem = mensagem & String.Format("Código: {0} Nome: {1}", d.externalCode, d.name) & vbNewLine)
                                Throw New ExceptionIfood("Existem ítens neste pedido que estão com o código de PDV repetidos. Revise seu cardápio do Ifood! Seguem os ítens:" & vbNewLine & mensagem)
                            End If
                        End If
                    End If

                    ' This runs before classification, so note options coded 10000 are already
                    ' removed when the option codes are looked up below.
                    observacao = TratarObservacao(produto)
                    If IsNumeric(produto.externalCode) Then
                        ' The item's own code is looked up unless it is 10000 or 0. Otherwise the
                        ' first option whose code returns PIZZA or COMBO decides the type. For
                        ' example, item "10000" with options coded 25 (a pizza) and 31 is
                        ' classified PIZZA through option 25.
                        If CDbl(produto.externalCode) <> 10000 And CDbl(produto.externalCode) <> 0 Then
                            produto.tipoProduto = ProdutoEspecial(produto.externalCode)
                        End If
                    End If
                    If IsNothing(produto.tipoProduto) Then
                        If Not IsNothing(produto.options) Then
                            If produto.options.Count > 0 Then
                                For Each opcaoItem In produto.options
                                    If IsNumeric(opcaoItem.externalCode) Then
                                        If CDbl(opcaoItem.externalCode) <> 0 Then
                                            produto.tipoProduto = ProdutoEspecial(opcaoItem.externalCode)
                                            If Not IsNothing(produto.tipoProduto) Then
                                                Exit For
                                            End If
                                        End If
                                    End If

                                Next
                            End If
                        End If

                    End If
                    ' In VB string comparison, Nothing equals "", so an item left with no type
                    ' also becomes INTEIRO here.
                    If produto.tipoProduto <> "PIZZA" And produto.tipoProduto <> "COMBO" Then
                        produto.tipoProduto = "INTEIRO"
                    End If


                    Select Case produto.tipoProduto
                        Case "PIZZA"
                            clsProduto = TratarProdutosPizza(produto)
                        ' COMBO items go through the plain-product mapping, as INTEIRO items do.
                        Case Else
                            clsProduto = TratarProdutoInteiro(produto)
                    End Select

                    clsProduto.observacao_pedido = observacao

                    If clsProduto.tipo_produto = TipoProdutoEnum.PIZZA Then
                        ' A pizza is added quantity times as the same cls_produtos instance.
                        ' Quantity 2 yields two list entries that point to one object, and
                        ' quantity 0 yields none.
                        For i As Integer = 0 To produto.quantity - 1
                            listaProdutos.Add(clsProduto)
                        Next
                    Else
                        listaProdutos.Add(clsProduto)
                    End If

                Next
            End If
        Catch exif As ExceptionIfood
            Throw exif
        Catch ex As Exception
            MensagemErro = "Método de origem: TratarProdutos" & vbNewLine & ex.Message
            Throw New Exception(MensagemErro)
        End Try

        Return listaProdutos
    End Function

    Private Async Function AutenticarAsync() As Task(Of cls_access_token)
        Dim url As String
        Try
            url = IIf(_homologacao = True, _urlApi.Replace("/sb/v1", "") & "/oauth/token", _urlApi & "/oauth/token")
            Dim data = New List(Of KeyValuePair(Of String, String))

            data.Add(New KeyValuePair(Of String, String)("client_id", _clientId))
            data.Add(New KeyValuePair(Of String, String)("client_secret", _clientSecret))
            data.Add(New KeyValuePair(Of String, String)("grant_type", "client_credentials"))

            Dim content = New FormUrlEncodedContent(data)


            Dim request As New RestRequest()
            request.Method = Method.Post
            request.AddHeader("Content-Type", "application/x-www-form-urlencoded")
            ' The client-credentials grant is sent as form parameters of the RestRequest. A status
            ' other than 200 throws with the response body in the message.
            request.AddParameter("client_id", _clientId)
            request.AddParameter("client_secret", _clientSecret)
            request.AddParameter("grant_type", "client_credentials")

            Dim response As RestResponse = utilitarios.WebService(url, request, 0, False)

            If response.StatusCode = HttpStatusCode.OK Then
                Dim responseJson = JsonConvert.DeserializeObject(Of cls_access_token)(response.Content)
                Return responseJson
            Else
                Throw New Exception("Não foi possível obter o token de acesso open delivery! Segue retorno: " & response.Content)
            End If


        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Doubles backslashes and single quotes so the value fits inside a quoted SQL literal. For
    ''' example, a'b\c becomes a''b\\c. Nothing and empty strings are returned unchanged.
    ''' </summary>
    Private Function EscaparValorSql(ByVal valor As String) As String
        If String.IsNullOrEmpty(valor) Then
            Return valor
        End If
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Signs in when there is no token and again once the stored expiry has passed. The new token
    ''' and its expiry are written to mirevel_app for this client id.
    ''' </summary>
    Private Async Function ObterToken() As Task
        Try
            ' The INI flag is read again here, so a change to it affects the next authentication
            ' without rebuilding the object.
            DefinirHambiente()
            ' The time is taken before the request, so the expiry is counted from before
            ' authentication. For example, expires_in 3600 at 10:00:00 gives an expiry of
            ' 11:00:00.
            Dim dataAtual As DateTime = DateTime.Now
            ' A missing token is either Nothing or empty. Both lead to a fresh login.
            If String.IsNullOrEmpty(_token.access_token) Then
                'Autenticar
                _token = Await AutenticarAsync()
                _token.expiries_date = dataAtual.AddSeconds(_token.expires_in)
                ' The new token is persisted on the mirevel_app row whose user_name equals the
                ' client id and whose excluido is 0.
                utilitarios.RealizaConecaoMysqlDataTable("UPDATE mirevel_app SET ifood_token='" & EscaparValorSql(_token.access_token) & "',ifood_data_expiracao_token='" & utilitarios.FormataDataHoraMysql(_token.expiries_date) & "' WHERE user_name='" & EscaparValorSql(_clientId) & "' AND excluido=0", CytaRio.TipoConexaoBancoDados.Remota, "", "evrafen")
            Else
                'Verificar se está dentro do prazo
                If dataAtual > _token.expiries_date Then
                    'Reatenticar
                    _token = Await AutenticarAsync()
                    ' This is the same expiry rule and database update as the first login, applied
                    ' once the stored expiry has passed.
                    _token.expiries_date = dataAtual.AddSeconds(_token.expires_in)
                    utilitarios.RealizaConecaoMysqlDataTable("UPDATE mirevel_app SET ifood_token='" & EscaparValorSql(_token.access_token) & "',ifood_data_expiracao_token='" & utilitarios.FormataDataHoraMysql(_token.expiries_date) & "' WHERE user_name='" & EscaparValorSql(_clientId) & "' AND excluido=0", CytaRio.TipoConexaoBancoDados.Remota, "", "evrafen")
                End If
            End If

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Order of steps: refresh the token, poll, map each order, store in the monitor table,
    ''' acknowledge. appId is copied onto every order returned.
    ''' </summary>
    Public Async Function ObterPedidos(Optional ByVal appId As Integer = 0) As Task(Of List(Of cls_pedido_geral))
        ' Orders whose mapping fails are left out of this list. Their messages go to _ocorrencia
        ' instead.
        Dim retorno As New List(Of cls_pedido_geral)
        Try


            ' Must run first, because GetPolling and GetOrderDetails send _token.access_token.
            Await ObterToken()

            ' The event-type argument does not filter the result. Every polled event is handled
            ' below.
            Dim listaEventos As List(Of Polling) = GetPolling(EventTypeEnum.CREATED)
            Dim listaAcknowledgment As New List(Of [Event].Acknowledgment)
            If Not IsNothing(listaEventos) Then

                ' CONCLUDED and DISPATCHED events are queued for acknowledgment up front, whether
                ' or not their order maps successfully later. The match is on the enum member
                ' name.
                Dim eventosPlaced = listaEventos.FindAll(Function(e) e.eventType.ToString() = "CONCLUDED" Or e.eventType.ToString() = "DISPATCHED")
                If Not IsNothing(eventosPlaced) Then
                    If eventosPlaced.Count > 0 Then
                        For Each conclude In eventosPlaced
                            listaAcknowledgment.Add(New [Event].Acknowledgment With {.eventType = conclude.eventType, .id = conclude.eventId, .orderId = conclude.orderId})
                        Next
                    End If
                End If
            End If

            ' The loop runs over events, not distinct orders. Each event whose order can be
            ' fetched and mapped adds its own entry to retorno.
            For Each itemPedido In listaEventos
                Try

                    Dim orderDetail As OpenDelivery.Order.Order = GetOrderDetails(itemPedido.orderId)
                    If Not IsNothing(orderDetail) Then
                        Dim pedidoGw = New cls_pedido_geral()


                        pedidoGw.DadosCliente = TratarDadosCliente(orderDetail)
                        pedidoGw.beneficio = TratarDadosBeneficio(orderDetail)
                        pedidoGw.FormaPagamento = TratarFormasPagamento(orderDetail)
                        pedidoGw.modoEntrega = TratarModoEntrega(orderDetail)
                        pedidoGw.Produtos = TratarProdutos(orderDetail)
                        pedidoGw.agendamento = orderDetail.orderTiming = OrderTimingEnum.SCHEDULED
                        ' The three dates are converted to Brasília time by the shared utility
                        ' before storing.
                        pedidoGw.dataEntregaPedido = utilitarios.ConverterParaHorarioDeBrasilia(pedidoGw.modoEntrega.dataEntrega)
                        pedidoGw.dataInicioPreparo = utilitarios.ConverterParaHorarioDeBrasilia(orderDetail.preparationStartDateTime)
                        pedidoGw.dataPedido = utilitarios.ConverterParaHorarioDeBrasilia(orderDetail.createdAt)
                        pedidoGw.retiradaBalcao = orderDetail.type = OrderTypeEnum.TAKEOUT
                        pedidoGw.subtotal = orderDetail.total.itemsPrice.value
                        pedidoGw.taxaEntrega = orderDetail.total.otherFees.value
                        pedidoGw.totalPedido = orderDetail.total.orderAmount.value
                        pedidoGw.identificacaoPedido = orderDetail.id
                        pedidoGw.numeroGuid = orderDetail.id
                        pedidoGw.referencia = orderDetail.displayId
                        pedidoGw.idReferenciaInterno = orderDetail.displayId
                        ' The locator is the customer's phone number, or displayId when it is
                        ' empty. It relies on TratarDadosCliente having put a Phone object on the
                        ' customer.
                        pedidoGw.numeroLocalizador = IIf(String.IsNullOrEmpty(orderDetail.customer.phone.number), orderDetail.displayId, orderDetail.customer.phone.number)
                        pedidoGw.numeroPedidoPlayer = orderDetail.displayId
                        pedidoGw.numeroPedido = orderDetail.displayId
                        pedidoGw.numeroReferencia = orderDetail.displayId
                        pedidoGw.numeroControle = orderDetail.displayId
                        pedidoGw.playerApp = PlayerAppEnum.OPEN_DELIVERY
                        pedidoGw.tipoApp = GwEnum.Enuns.TipoApp.OpenDelivery
                        pedidoGw.tipoPedido = TipoPedidoEnum.TOGO
                        pedidoGw.statusPedido = StatusPollingEnum.PLACED
                        ' The order is serialized after the Tratar* methods have run. The JSON
                        ' therefore carries their changes: the added phone, the removed note
                        ' options, the scaled option quantities and totals, and tipoProduto.
                        pedidoGw.jsonOriginal = JsonConvert.SerializeObject(orderDetail)
                        pedidoGw.merchant = New GeralMerchant With {
                            .id = orderDetail.merchant.id,
                            .name = orderDetail.merchant.name
                        }
                        pedidoGw.appId = appId
                        pedidoGw.NomeLoja = orderDetail.merchant.name

                        ' An event is queued for acknowledgment only when its order reaches this
                        ' line. Any failure above jumps to the catch before this point.
                        listaAcknowledgment.Add(New [Event].Acknowledgment With {.eventType = itemPedido.eventType, .id = itemPedido.eventId, .orderId = itemPedido.orderId})

                        If Not IsNothing(pedidoGw) Then
                            If Not IsNothing(listaEventos) Then
                                ' The status comes from the last event in this poll for the same
                                ' order. For example, PLACED followed by CONFIRMED in one batch
                                ' gives CONFIRMED.
                                Dim confirmacao As Polling = listaEventos.FindLast(Function(z) z.orderId = orderDetail.id)
                                If Not IsNothing(confirmacao) Then
                                    ' If the event type has no StatusPollingEnum member of the
                                    ' same name, the order is treated as placed.
                                    If Not [Enum].TryParse(Of StatusPollingEnum)(confirmacao.eventType.ToString, pedidoGw.statusPedido) Then
                                        pedidoGw.statusPedido = StatusPollingEnum.PLACED
                                    End If
                                End If

                                ' BOX_ASSIGNED is stored as PLACED.
                                If pedidoGw.statusPedido = StatusPollingEnum.BOX_ASSIGNED Then pedidoGw.statusPedido = StatusPollingEnum.PLACED
                            End If
                            retorno.Add(pedidoGw)
                        End If
                    End If

                Catch ex As Exception
                    ' The message is appended and the loop continues with the next event, so one
                    ' bad order does not stop the others. Its event is not acknowledged.
                    _ocorrencia = _ocorrencia & ex.Message
                End Try

            Next

            ' The orders are stored before the acknowledgment. A failure in
            ' GravaPedidoTbMonitor leaves the events unacknowledged.
            Dim cls_pedido As New cls_funcoes_gerais
            ' Everything mapped in this call is written in one batch.
            cls_pedido.GravaPedidoTbMonitor(retorno)
            ' Acknowledgment throws unless the API answers 202. In that case this method fails
            ' even though the orders were already stored above.
            Acknowledgment(listaAcknowledgment)
            Return retorno
        Catch ex As Exception
            Throw
        End Try

    End Function
End Class
