' Converts an iFood order-details response into the local customer, address, benefit, payment,
' delivery and add-on objects, and turns RestSharp responses into either True or a
' WebApiException. The constructor reads the credential and discount flags from the SERVIDOR
' section of the INI and loads license and configuration data before any helper runs.
' RemoverDescontosIfood is shared state: when set, TratarFormasPagamento collapses benefits into
' one voucher payment and TratarModoEntrega zeroes the delivery value. TratarDadosCliente calls
' TratarEnderecoCliente for the address. TratarObservacao removes the options it turns into note
' text from the item, so options handed to TratarAdicionais after it no longer include them.
Imports System.Net
Imports GwCadastro
Imports MireVel
Imports GwEnum
Imports GwEnum.RetornoIFood
Imports GwLicenca.Gw
Imports CytaRio
Imports Newtonsoft.Json
Imports RestSharp

Partial Public Class cls_funcoes_ifood_merchant_api_v1_0
    ''' <summary>
    ''' Supplies the INI reader and the accent-stripping, length-limiting text helper used by the
    ''' constructor and the address mapping.
    ''' </summary>
    Private utilitarios As New CytaRio.Funcoes
    ''' <summary>
    ''' Filled by the constructor through ObterConfiguracao(0).
    ''' </summary>
    Public configuracoes As New Configuracao.Funcoes()
    Private licenca As New Licenca()
    Private cadastro As New GwCadastro.Operacoes()

    Private funcoesGerais As cls_funcoes_gerais
    ''' <summary>
    ''' The constructor sets NullValueHandling.Ignore, so null members are left out when serializing
    ''' with these settings.
    ''' </summary>
    Private settings As New JsonSerializerSettings()
    Private _token As String = ""
    ''' <summary>
    ''' clientId and clientSecret are set once at construction by ObterCredenciaisDesenvolvedor,
    ''' with the pair chosen by the IFOOD_HOMOLOGA INI flag.
    ''' </summary>
    Private clientId As String = ""
    Private clientSecret As String = ""
    ''' <summary>
    ''' Overwritten by the catch block of each Tratar* helper just before it rethrows, so it only
    ''' ever holds the text of the latest wrapped failure.
    ''' </summary>
    Private MensagemErro As String = ""
    Public pedidosIfood As List(Of RetornoIFood.RespostaDetalhesPedido)

    ''' <summary>
    ''' DateTimeZoneHandling.Local makes Json.NET convert dates to local time when these settings
    ''' are used.
    ''' </summary>
    Dim jsonConf As New Newtonsoft.Json.JsonSerializerSettings With {.DateTimeZoneHandling = Newtonsoft.Json.DateTimeZoneHandling.Local}
    ''' <summary>
    ''' True only when the IFOOD_DESCONTOS INI key reads exactly "1"; it changes how benefits become
    ''' payments and whether the delivery value is kept.
    ''' </summary>
    Private RemoverDescontosIfood As Boolean = False
    Private _ocorrencia As String

    Public Property Ocorrencia As String
        Get
            Return _ocorrencia
        End Get
        Set(value As String)
            _ocorrencia = value
        End Set
    End Property

    ''' <summary>
    ''' Any exception from reading the INI, the license or the configuration propagates out of New,
    ''' so no half-initialised instance is returned.
    ''' </summary>
    Public Sub New()
        ObterCredenciaisDesenvolvedor()
        settings.NullValueHandling = NullValueHandling.Ignore
        licenca.ObterDadosLicenca()
        configuracoes.ObterConfiguracao(0)
        ' The default passed is "0", so a missing key leaves the flag False, and so does any value
        ' other than "1".
        RemoverDescontosIfood = utilitarios.LeArquivoINI("", "SERVIDOR", "IFOOD_DESCONTOS", "0") = "1"
    End Sub

#Region "Métodos privados"

    ''' <summary>
    ''' An IFOOD_HOMOLOGA value of "1" selects the homologation pair; any other value, including the
    ''' default "0", selects the production pair.
    ''' </summary>
    Private Sub ObterCredenciaisDesenvolvedor()
        Try
            Dim ambiente As String = utilitarios.LeArquivoINI("", "SERVIDOR", "IFOOD_HOMOLOGA", "0")
            If ambiente = "1" Then
                clientId = "<IFOOD_CLIENT_ID_HOMOLOGACAO>"
                clientSecret = "<IFOOD_CLIENT_SECRET_HOMOLOGACAO>"
            Else
                clientId = "<IFOOD_CLIENT_ID>"
                clientSecret = "<IFOOD_CLIENT_SECRET>"
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Every path that does not throw returns True: a null response, an empty body, or status 200,
    ''' where the Integer 1 converts to True. Because the empty-body check comes before the status
    ''' switch, an error status with no body returns True and raises nothing.
    ''' </summary>
    Private Function TratarRetornoApi(response As IRestResponse) As Boolean
        If IsNothing(response) Then
            Return True
        End If

        If String.IsNullOrEmpty(response.Content) Then
            Return True
        End If

        Dim retornoServidor As String = String.Empty

        ' The error body is parsed only for non-200 responses that contain "error". A JSON failure
        ' is swallowed and a missing error or message yields Nothing, so either way the exception
        ' text is just the fixed prefix.
        If response.StatusCode <> HttpStatusCode.OK AndAlso response.Content.Contains("error") Then
            Try
                retornoServidor = JsonConvert.DeserializeObject(Of RespostaErro)(response.Content)?.error?.message
            Catch ex As JsonException
            End Try
        End If

        ' Example: a 401 whose body holds {"error":{"message":"expired"}} throws "...Verifique se
        ' o Token não está expirado.expired", with no separator, carrying status 401. Statuses not
        ' listed, such as 409, use the raw response body as the message.
        Select Case response.StatusCode
            Case HttpStatusCode.OK
                Return 1
            Case HttpStatusCode.NotFound
                Throw New CytaRio.WebApiException("Erro durante a requisição! " + retornoServidor, response.StatusCode)
            Case HttpStatusCode.InternalServerError
                Throw New CytaRio.WebApiException("Erro interno do servidor! " + retornoServidor, response.StatusCode)
            Case HttpStatusCode.BadRequest
                Throw New WebApiException("Erro durante a requisição! " + retornoServidor, response.StatusCode)
            Case HttpStatusCode.Forbidden
                Throw New WebApiException("Erro no retorno da requisição! Verifique se não há solicitações de acesso pendentes." + retornoServidor, response.StatusCode)
            Case HttpStatusCode.Unauthorized
                Throw New WebApiException("Erro no retorno da requisição! Verifique se o Token não está expirado." + retornoServidor, response.StatusCode)
            Case Else
                Throw New WebApiException(response.Content, response.StatusCode)
        End Select
    End Function


    ''' <summary>
    ''' Returns the first item whose externalCode parses as an Integer other than 10000. Null or
    ''' non-numeric codes are skipped, and an empty or all-skipped list gives Nothing. Example:
    ''' codes "abc", "10000", "25" give the item with "25". TratarObservacao treats code 10000 as
    ''' note text.
    ''' </summary>
    Private Function ObterPrimeiroItemValido(itensIfood As List(Of RetornoIFood.RespostaDetalhesPedido.RespostaItems)) As RetornoIFood.RespostaDetalhesPedido.RespostaItems
        Try

            Return itensIfood.FirstOrDefault(Function(iten)
                                                 Dim externalCode As Integer = 0
                                                 If Integer.TryParse(iten.externalCode, externalCode) Then
                                                     If externalCode <> 10000 Then
                                                         Return True
                                                     End If
                                                 End If

                                                 Return False
                                             End Function)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Same selection rule as the item overload, applied to option entries.
    ''' </summary>
    Private Function ObterPrimeiroItemValido(itensIfood As List(Of RetornoIFood.RespostaDetalhesPedido.RespostaItemsOptions)) As RetornoIFood.RespostaDetalhesPedido.RespostaItemsOptions
        Try

            Return itensIfood.FirstOrDefault(Function(iten)
                                                 Dim externalCode As Integer = 0
                                                 If Integer.TryParse(iten.externalCode, externalCode) Then
                                                     If externalCode <> 10000 Then
                                                         Return True
                                                     End If
                                                 End If

                                                 Return False
                                             End Function)
        Catch ex As Exception
            Throw ex
        End Try
    End Function


    ''' <summary>
    ''' Returns an empty cls_dados_endereco rather than Nothing when the order has no delivery or no
    ''' deliveryAddress.
    ''' </summary>
    Private Function TratarEnderecoCliente(pedidoIfood As RetornoIFood.RespostaDetalhesPedido) As cls_dados_endereco
        Dim enderecoCliente As New cls_dados_endereco()
        Try
            If Not IsNothing(pedidoIfood.delivery) Then
                If Not IsNothing(pedidoIfood.delivery.deliveryAddress) Then
                    ' Neighborhood, street name and complement are accent-stripped and limited to
                    ' 255 characters; postal code, city, number, reference and coordinates are
                    ' copied unchanged.
                    enderecoCliente = New cls_dados_endereco With {
                        .bairro = utilitarios.TrataTextoSemAcentuacaoComLimitador(pedidoIfood.delivery.deliveryAddress.neighborhood, 255),
                        .cep = pedidoIfood.delivery.deliveryAddress.postalCode,
                        .cidade = pedidoIfood.delivery.deliveryAddress.city,
                        .endereco = utilitarios.TrataTextoSemAcentuacaoComLimitador(pedidoIfood.delivery.deliveryAddress.streetName, 255),
                        .endereco_numero = pedidoIfood.delivery.deliveryAddress.streetNumber,
                        .complemento_endereco = utilitarios.TrataTextoSemAcentuacaoComLimitador(pedidoIfood.delivery.deliveryAddress.complement, 255),
                        .obs_endereco = pedidoIfood.delivery.deliveryAddress.reference,
                        .cliente_latitude = pedidoIfood.delivery.deliveryAddress.coordinates.latitude,
                        .cliente_longitude = pedidoIfood.delivery.deliveryAddress.coordinates.longitude
                    }
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
        Return enderecoCliente
    End Function
    ''' <summary>
    ''' Returns an empty cls_dados_cliente, not Nothing, when the order has no customer.
    ''' </summary>
    Private Function TratarDadosCliente(pedidoIfood As RetornoIFood.RespostaDetalhesPedido) As cls_dados_cliente
        Dim cliente As New cls_dados_cliente
        Try
            If Not IsNothing(pedidoIfood.customer) Then
                cliente = New cls_dados_cliente

                cliente.codigoClienteApp = pedidoIfood.customer.id
                cliente.cpf_cnpj = pedidoIfood.customer.documentNumber
                cliente.nome_cliente = pedidoIfood.customer.name
                cliente.sobrenome_cliente = pedidoIfood.customer.name
                ' The name is split at its first space, and the surname keeps that space. Example:
                ' "Ana Maria Souza" gives nome "Ana" and sobrenome " Maria Souza". A name without
                ' a space fills both fields with the full name.
                If pedidoIfood.customer.name.Contains(" ") Then
                    cliente.nome_cliente = pedidoIfood.customer.name.Substring(0, pedidoIfood.customer.name.IndexOf(" "))
                    cliente.sobrenome_cliente = pedidoIfood.customer.name.Substring(pedidoIfood.customer.name.IndexOf(" "))
                End If


                ' The area code is always "11". The phone keeps the whole number with its spaces
                ' removed, e.g. "11 98765 4321" becomes "11987654321".
                cliente.ddd = "11"
                cliente.telefone = ""
                If IsNothing(pedidoIfood.customer.phone) Then
                    ' A missing phone is replaced on the incoming order with a blank one, so later
                    ' code reading customer.phone.number finds "" instead of Nothing.
                    pedidoIfood.customer.phone = New RespostaDetalhesPedido.RespostaPhone
                    pedidoIfood.customer.phone.number = ""
                Else
                    If Not String.IsNullOrEmpty(pedidoIfood.customer.phone.number) Then
                        cliente.telefone = pedidoIfood.customer.phone.number.Replace(" ", "")
                    End If
                End If


                cliente.nome_completo_cliente = pedidoIfood.customer.name
                cliente.DadosEndereco = TratarEnderecoCliente(pedidoIfood)
                ' Delivery fee plus additional fees, e.g. 5.99 + 1.00 = 6.99.
                cliente.taxaEntrega = pedidoIfood.total.deliveryFee + pedidoIfood.total.additionalFees
            End If
        Catch ex As Exception
            Throw ex
        End Try
        Return cliente
    End Function
    ''' <summary>
    ''' Flattens each benefit into one entry per sponsorship value greater than zero. Each entry
    ''' copies the benefit's total and target and puts the share under IFOOD when the sponsor name
    ''' is exactly "IFOOD", otherwise under MERCHANT. Example: a benefit of 10 split IFOOD 6 and
    ''' MERCHANT 4 gives two entries with value 10, one with IFOOD=6 and one with MERCHANT=4.
    ''' </summary>
    Private Function TratarDadosBeneficio(pedidoIfood As RetornoIFood.RespostaDetalhesPedido) As List(Of cls_beneficios)
        Dim listaBeneficio As New List(Of cls_beneficios)
        Try
            If Not IsNothing(pedidoIfood.benefits) Then
                Dim benefit As List(Of cls_beneficios_api_nova.cls_sponsorshipValues_novo) = Nothing
                For Each beneficio In pedidoIfood.benefits

                    If Not IsNothing(beneficio.sponsorshipValues) Then
                        benefit = New List(Of cls_beneficios_api_nova.cls_sponsorshipValues_novo)

                        For Each sponsorshipValue In beneficio.sponsorshipValues
                            Dim name As String = sponsorshipValue.name
                            Dim valor As Double = sponsorshipValue.value

                            If valor > 0 Then
                                listaBeneficio.Add(New cls_beneficios() With {.value = beneficio.value,
                                                                              .Target = beneficio.target,
                                                                              .sponsorshipValues =
                                                                              New cls_sponsorshipValues() With
                                                                              {.IFOOD =
                                                                              IIf(name = "IFOOD", valor, 0),
                                                                              .MERCHANT =
                                                                              IIf(name <> "IFOOD", valor, 0)}
                                                                              })
                            End If
                        Next
                    End If
                Next
            End If
        Catch ex As Exception
            Throw ex
        End Try

        Return listaBeneficio
    End Function

    ''' <summary>
    ''' Returns Nothing when the order has no payments and no benefits. Any failure is rethrown with the method name
    ''' prepended to the message.
    ''' </summary>
    Private Function TratarFormasPagamento(pedidoIfood As RetornoIFood.RespostaDetalhesPedido) As List(Of cls_forma_pagamento)
        Dim formasPagamento As List(Of cls_forma_pagamento) = Nothing
        Try
            If Not IsNothing(pedidoIfood.payments) Then
                ' Values in the form "TIPO/DESCRICAO" are split: the part before the slash becomes
                ' tipo and the part after becomes tipoPagamento. A value without a slash is used
                ' for both.
                Dim _pagamentoIfood As New Dictionary(Of String, String) From {
                {"CASH", "ESPECIE/DINHEIRO"},   'CASH - Espécie 
                {"CREDIT", "CREDITO"},     'CREDIT - Cartão de Crédito
                {"DEBIT", "DEBITO"},    'DEBIT - Cartão de Débito
                {"MEAL_VOUCHER", "TICKET"},   'MEAL_VOUCHER - Ticket, VR ou VA
                {"FOOD_VOUCHER", "TICKET"}, 'FOOD_VOUCHER- Ticket, VR ou VA
                {"GIFT_CARD", "CORTESIA"}, 'GIFT_CARD - Cartão presente
                {"DIGITAL_WALLET", "TICKET"}, 'DIGITAL_WALLET - Carteira digital
                {"PIX", "ESPECIE/DINHEIRO"},   'PIX
                {"OTHER", "ESPECIE/DINHEIRO"} 'OTHER - outros
            }

                formasPagamento = New List(Of cls_forma_pagamento)()

                For Each mPag In pedidoIfood.payments.methods
                    ' Blank card and cash objects are attached to the incoming method so that
                    ' brand and changeFor can be read without null checks below.
                    If IsNothing(mPag.card) Then
                        mPag.card = New RespostaDetalhesPedido.RespostaPayments.RespostaCard
                    End If
                    If IsNothing(mPag.cash) Then
                        mPag.cash = New RespostaDetalhesPedido.RespostaPayments.RespostaCash
                    End If

                    ' A method not found in the map keeps tipoPagamento "DINHEIRO" and an empty
                    ' tipo, which becomes "ESPECIE" below.
                    Dim tipoPagamento As String = "DINHEIRO"
                    Dim tipo As String = ""

                    ' Example: "CASH" gives tipo "ESPECIE" and tipoPagamento "DINHEIRO"; "CREDIT"
                    ' gives "CREDITO" for both.
                    If _pagamentoIfood.ContainsKey(mPag.method) Then
                        If _pagamentoIfood(mPag.method).Contains("/") Then

                            tipoPagamento = _pagamentoIfood(mPag.method).Split("/")(1)
                            tipo = _pagamentoIfood(mPag.method).Split("/")(0)
                        Else

                            tipoPagamento = _pagamentoIfood(mPag.method)
                            tipo = _pagamentoIfood(mPag.method)
                        End If
                    End If


                    Dim pagamento As New cls_forma_pagamento
                    pagamento.integracao_codigo_pagamento = mPag.method
                    pagamento.bandeiraCartao = mPag.card.brand
                    pagamento.troco = mPag.cash.changeFor
                    pagamento.valor = mPag.value
                    pagamento.tipo = IIf(String.IsNullOrEmpty(tipo), "ESPECIE", tipo)
                    ' An ONLINE method overrides tipo to "CREDITO" whatever the map said. Offline
                    ' card methods read like "CREDITO VISA (A RECEBER)". Cash reads "DINHEIRO "
                    ' followed by the brand, which is usually empty.
                    pagamento.pagamentoOnline = mPag.type = "ONLINE"

                    If pagamento.pagamentoOnline Then
                        pagamento.descricao = "IFOOD ONLINE (PAGO)"
                        pagamento.tipo = "CREDITO"
                    Else

                        If tipoPagamento <> "DINHEIRO" Then
                            pagamento.descricao = tipoPagamento + " " + mPag.card.brand + " (A RECEBER)"

                        Else

                            pagamento.descricao = tipoPagamento + " " + mPag.card.brand
                        End If
                    End If

                    formasPagamento.Add(pagamento)
                Next
            End If

            ' Benefits add voucher payments even when the order had no payments, so the list is
            ' created here if still Nothing.
            If Not IsNothing(pedidoIfood.benefits) Then
                If pedidoIfood.benefits.Count > 0 Then
                    If IsNothing(formasPagamento) Then
                        formasPagamento = New List(Of cls_forma_pagamento)()
                    End If
                    Dim beneficiosIfood As Double = 0

                    ' Benefits targeting DELIVERY_FEE are left out of the total, e.g. an 8.00 item
                    ' benefit plus a 5.00 delivery-fee benefit sum to 8.00.
                    beneficiosIfood = Aggregate x In pedidoIfood.benefits Where x.target <> "DELIVERY_FEE" Into Sum(x.value)

                    ' With the flag on, a single "VOUCHER (PAGO)" payment carries the summed
                    ' non-delivery benefits, whoever sponsored them, and nothing is added when the
                    ' sum is zero.
                    If RemoverDescontosIfood Then
                        If beneficiosIfood > 0 Then
                        formasPagamento.Add(New cls_forma_pagamento() With
                                {
                                    .descricao = "VOUCHER (PAGO)",
                                    .integracao_codigo_pagamento = "VOUCHER",
                                    .pagamentoOnline = True,
                                    .troco = 0.0,
                                    .valor = beneficiosIfood,
                                    .bandeiraCartao = "VOUCHER",
                                    .transacaoCartao = "VOUCHER",
                                    .tipo = "CREDITO"
                                })
                        End If

                    Else

                        ' With the flag off, each iFood-sponsored share above zero becomes its own
                        ' voucher payment, delivery-fee benefits included. Merchant-sponsored
                        ' shares add no payment, and the name is compared case-insensitively here.
                        For i = 0 To pedidoIfood.benefits.Count - 1

                            If Not IsNothing(pedidoIfood.benefits(i).sponsorshipValues) Then
                            For Each sonsorsIfood In pedidoIfood.benefits(i).sponsorshipValues
                                If sonsorsIfood.name.ToUpper = "IFOOD" Then
                                    If sonsorsIfood.value > 0 Then
                                        formasPagamento.Add(New cls_forma_pagamento() With
                                            {
                                                .descricao = "VOUCHER (PAGO)",
                                                .integracao_codigo_pagamento = "VOUCHER",
                                                .pagamentoOnline = True,
                                                .troco = 0.0,
                                                .valor = sonsorsIfood.value,
                                                .bandeiraCartao = "VOUCHER",
                                                .transacaoCartao = "VOUCHER",
                                                .tipo = "CREDITO"
                                            })
                                    End If
                                End If
                            Next
                            End If
                        Next
                    End If
                End If
            End If
        Catch ex As Exception
            ' The rethrown exception carries only the method name and the original message; the
            ' original exception type is not kept.
            MensagemErro = "Método de origem: TratarFormasPagamento" & vbNewLine & ex.Message
            Throw New Exception(MensagemErro)
        End Try

        Return formasPagamento
    End Function


    ''' <summary>
    ''' Picks the delivery data by orderType, compared without regard to case. An unknown orderType
    ''' leaves a default cls_metodoEntrega. Only DELIVERY sets value, from the same fee sum used for
    ''' the customer.
    ''' </summary>
    Private Function TratarModoEntrega(pedidoIfood As RetornoIFood.RespostaDetalhesPedido) As cls_metodoEntrega
        Dim entrega As New cls_metodoEntrega
        Try

            If Not IsNothing(pedidoIfood) Then

                Select Case pedidoIfood.orderType.ToUpper()
                    Case "DELIVERY"
                        Dim entregaNova As New cls_metodoEntrega
                        ' Enum.Parse needs deliveredBy and mode to match enum member names; any
                        ' other text raises an exception that arrives wrapped with this method's
                        ' name.
                        entregaNova.deliveredBy = [Enum].Parse(GetType(deliveredByEnum), pedidoIfood.delivery.deliveredBy)
                        entregaNova.id = [Enum].Parse(GetType(deliveryMethodIdEnum), pedidoIfood.delivery.mode)
                        entregaNova.mode = deliveryMethodModeEnum.DELIVERY
                        entregaNova.dataEntrega = pedidoIfood.delivery.deliveryDateTime
                        entregaNova.value = pedidoIfood.total.deliveryFee + pedidoIfood.total.additionalFees
                        entregaNova.table = ""
                        entregaNova.codigoColeta = pedidoIfood.delivery.pickupCode

                        entrega = entregaNova

                    Case "TAKEOUT"
                        Dim entregaNova As New cls_metodoEntrega
                        entregaNova.deliveredBy = deliveredByEnum.NOT_APPLICABLE
                        entregaNova.id = [Enum].Parse(GetType(deliveryMethodIdEnum), pedidoIfood.takeout.mode)
                        entregaNova.mode = deliveryMethodModeEnum.TAKEOUT
                        entregaNova.dataEntrega = pedidoIfood.takeout.takeoutDateTime
                        entregaNova.table = ""
                        entrega = entregaNova


                    Case "INDOOR"
                        Dim entregaNova As New cls_metodoEntrega

                        entregaNova.deliveredBy = deliveredByEnum.NOT_APPLICABLE
                        entregaNova.id = [Enum].Parse(GetType(deliveryMethodIdEnum), pedidoIfood.indoor.mode)
                        entregaNova.mode = deliveryMethodModeEnum.INDOOR
                        entregaNova.dataEntrega = pedidoIfood.indoor.deliveryDateTime
                        entregaNova.table = IIf(String.IsNullOrEmpty(pedidoIfood.indoor.table), "", pedidoIfood.indoor.table)
                        entrega = entregaNova


                    ' DINE_IN is recorded with TAKEOUT mode, the DEFAULT id, and the preparation
                    ' start time as its date, since no dine-in block is read.
                    Case "DINE_IN"
                        entrega = New cls_metodoEntrega() With
                            {
                                .deliveredBy = deliveredByEnum.NOT_APPLICABLE,
                                .id = deliveryMethodIdEnum.DEFAULT,
                                .mode = deliveryMethodModeEnum.TAKEOUT,
                                .dataEntrega = pedidoIfood.preparationStartDateTime,
                                .table = ""
                            }
                End Select

            End If

            ' With the discount flag on, the delivery value is always zero, including for DELIVERY
            ' orders.
            If RemoverDescontosIfood Then
                entrega.value = 0
            End If

        Catch ex As Exception
            MensagemErro = "Método de origem: TratarModoEntrega" & vbNewLine & ex.Message
            Throw New Exception(MensagemErro)
        End Try
        Return entrega
    End Function

    ''' <summary>
    ''' Returns an empty list, never Nothing, when the options are Nothing.
    ''' </summary>
    Private Function TratarAdicionais(optionsIfood As List(Of RetornoIFood.RespostaDetalhesPedido.RespostaItemsOptions)) As List(Of cls_produtos_adicionais)
        Dim adicionais As List(Of cls_produtos_adicionais)
        Dim options As cls_produtos_adicionais
        adicionais = New List(Of cls_produtos_adicionais)()
        Try

            If Not IsNothing(optionsIfood) Then
                For Each addIft In optionsIfood

                    options = New cls_produtos_adicionais()
                    ' TryParse writes the parsed code into the property before IIf reads it, so
                    ' "123" gives 123 and a non-numeric code such as "X12" gives 0.
                    options.codigo_produto = IIf(Long.TryParse(addIft.externalCode, options.codigo_produto), options.codigo_produto, 0)
                    options.descricao_produto = addIft.name
                    options.quantidade = addIft.quantity
                    options.valor_unitario = addIft.unitPrice
                    options.total = addIft.price
                    options.total_com_servico = addIft.price
                    options.acrescimo = addIft.addition

                    adicionais.Add(options)
                Next
            End If

        Catch ex As Exception
            MensagemErro = "Método de origem: TratarAdicionais" & vbNewLine & ex.Message
            Throw New Exception(MensagemErro)
        End Try

        Return adicionais
    End Function

    ''' <summary>
    ''' Collects the names of options whose externalCode equals 10000 as newline-separated note text
    ''' and removes those options from the item. It then puts the item's own Observations first.
    ''' Example: Observations "Sem cebola" with options "Bem passado" (10000) and "Bacon" (55)
    ''' returns "Sem cebola" + newline + "Bem passado" and leaves only "Bacon" in options.
    ''' </summary>
    Private Function TratarObservacao(itemIfood As RetornoIFood.RespostaDetalhesPedido.RespostaItems) As String
        Try
            Dim observacao As String = String.Empty
            Dim optionRemove As New List(Of RetornoIFood.RespostaDetalhesPedido.RespostaItemsOptions)

            If Not IsNothing(itemIfood.options) Then
                If itemIfood.options.Count > 0 Then
                    For Each it In itemIfood.options
                        'verifica se é numerico o valor passado no campo
                        If IsNumeric(it.externalCode) Then
                            If CDbl(it.externalCode) = 10000 Then
                                If String.IsNullOrEmpty(observacao) Then
                                    observacao = it.name
                                Else
                                    observacao = observacao + vbNewLine + it.name
                                End If
                                optionRemove.Add(it)
                            End If
                        End If
                    Next
                    ' Options are removed only after the loop, because removing from a List during
                    ' For Each over it makes the enumerator throw.
                    optionRemove.ForEach(Sub(x) itemIfood.options.Remove(x))
                End If
            End If
            If Not String.IsNullOrEmpty(itemIfood.Observations) And itemIfood.Observations <> "" Then
                observacao = itemIfood.Observations + IIf(String.IsNullOrEmpty(observacao), "", vbNewLine + observacao)
            End If

            Return observacao
        Catch ex As Exception
            MensagemErro = "Método de origem: TratarObservacao" & vbNewLine & ex.Message
            Throw New Exception(MensagemErro)
        End Try
    End Function

#End Region

End Class
