' Pulls pending Rappi orders over REST and turns each into a cls_pedido_geral for the monitor, as
' the IPlayer implementation. ObterPedidos drives the flow. Token loads or refreshes the bearer
' token held in _token and in the configuration table, GetOrders lists orders, and VerificaPedido
' drops orders already stored for the store and app. The Tratar functions then map customer,
' discounts, payments, delivery mode and products before GravaPedidoTbMonitor saves the batch.
' Several mapping steps change the Rappi objects in place (scaled subitems, removed note subitems,
' a filled-in customer), and later steps and the stored original JSON see those changes. Errors go
' through LogError, which appends to MensagemErro and rethrows unless told not to.
Imports GwDllMonitorPedido.Rappi
Imports CytaRio
Imports Newtonsoft.Json
Imports RestSharp
Imports System.Net
''' <summary>
''' One instance holds one client id and secret pair and the token fetched for it, so each set of
''' credentials needs its own instance.
''' </summary>
Public Class cls_funcoes_rappi
    Implements IPlayer
    ''' <summary>
    ''' Starts at the production base; DefinirHambiente swaps it for the development host when
    ''' homologation is switched on.
    ''' </summary>
    Private _urlBase As String = GwEnum.UrlRappi
    Dim utilitarios As New CytaRio.Funcoes
    ''' <summary>
    ''' True only when the INI flag reads "1"; besides choosing hosts it also switches on the value
    ''' rescaling in FormatarValor.
    ''' </summary>
    Private _homologacao As Boolean
    Private _clientId As String
    Private _clientSecret As String

    Private _configuracoes As New MireVel.Configuracao.Funcoes
    ''' <summary>
    ''' Sent in the x-authorization header. GetOrders uses whatever is here, so Token must run
    ''' before it; VerificarEvento and ConfirmarPedido call Token themselves.
    ''' </summary>
    Private _token As String = ""
    ''' <summary>
    ''' Appended to by LogError and not cleared anywhere in this class, so each logged error also
    ''' carries the text of every earlier error from the same instance.
    ''' </summary>
    Public MensagemErro As New System.Text.StringBuilder
    ''' <summary>
    ''' Catalog access used by ProdutoEspecial and TratarProdutosPizza; TratarProdutosPizza sets it
    ''' to Nothing when it finishes, and both recreate it on demand.
    ''' </summary>
    Private cadastro As New GwCadastro.Operacoes
    ''' <summary>
    ''' Supplies the store id. VerificaPedido reloads it for every order, and TratarProdutosPizza
    ''' reads Cliente(0) on the assumption that it is already loaded.
    ''' </summary>
    Private licenca As New GwLicenca.Gw.Licenca
    ''' <summary>
    ''' The environment is chosen once, here. Setting TLS 1.2 on ServicePointManager applies to
    ''' later connections across the whole process, not only to this instance's requests.
    ''' </summary>
    Public Sub New(clientId As String, clientsecret As String)
        _clientId = clientId
        _clientSecret = clientsecret
        DefinirHambiente()
        ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12
    End Sub

    ''' <summary>
    ''' Writes the method name, the line of the exception's first stack frame (0 when no debug
    ''' symbols exist), the message and any infos, then stores the whole accumulated text as a
    ''' general error. With relancar left True the exception is thrown again, so code after a
    ''' caller's Catch runs only when relancar is False.
    ''' </summary>
    Private Sub LogError(ex As Exception, nomeMetodo As String, Optional infos As String = "", Optional relancar As Boolean = True)
        Dim st As New StackTrace(ex, True)
        Dim frame As StackFrame = st.GetFrame(0)
        Dim LineNumber As String = frame.GetFileLineNumber().ToString()
        MensagemErro.AppendLine("Método de origem Rappi: " & nomeMetodo & " na linha " & LineNumber)
        MensagemErro.AppendLine("Mensagem de Erro: " & ex.Message)
        If Not String.IsNullOrEmpty(infos) Then MensagemErro.AppendLine(infos)
        utilitarios.GravaErroGeral(New Exception(MensagemErro.ToString), CytaRio.ModuloSistema.IFOOD, False)
        If relancar Then Throw ex
    End Sub

    ''' <summary>
    ''' Prepares text for a single-quoted literal. Quotes are doubled, so O'Neil becomes O''Neil.
    ''' Backslashes are doubled unless escaparBarra is False, and Nothing becomes an empty string.
    ''' </summary>
    Private Function EscaparTexto(valor As String, Optional escaparBarra As Boolean = True) As String
        If IsNothing(valor) Then Return ""
        If escaparBarra Then valor = valor.Replace("\", "\\")
        Return valor.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Only the value "1" in the SERVIDOR section flag enables homologation. A read failure is
    ''' logged without rethrow, which leaves the production settings in place.
    ''' </summary>
    Private Sub DefinirHambiente()
        Try
            Dim hambiente As String = utilitarios.LeArquivoINI("", "SERVIDOR", "IFOOD_HOMOLOGA", "0")
            If (hambiente = "1") Then
                _homologacao = True
                _urlBase = "https://microservices.dev.rappi.com"
            Else
                _homologacao = False
            End If
        Catch ex As Exception
            LogError(ex, "DefinirHambiente", , False)
        End Try
    End Sub

    ''' <summary>
    ''' Requests a client-credentials token from the token host of the current environment. A
    ''' non-200 reply becomes an exception carrying the body, which LogError logs and rethrows, so
    ''' callers get either a deserialized TokenResp or an exception.
    ''' </summary>
    Private Function ObterToken() As Auth.TokenResp
        ' Declared outside the Try so the Catch can put the response body in the log; it stays an
        ' empty response when the failure happens before the call.
        Dim response As New RestResponse
        Try
            Dim urlToken As String = $"{If(_homologacao, "https://api.rappi-dev.com.br", GwEnum.UrlRappi)}/restaurants/auth/oauth/token"
            Dim request As New RestRequest
            Dim tokenRequest As New Auth.TokenRequest With {.audience = "https://services.rappi.com.br/api/v2/restaurants-integrations-public-api", .client_id = _clientId, .client_secret = _clientSecret, .grant_type = "client_credentials"}
            request.AddJsonBody(tokenRequest)
            request.Method = Method.POST
            response = utilitarios.WebService(urlToken, request, 0, False)
            If (response.StatusCode = HttpStatusCode.OK) Then
                Return JsonConvert.DeserializeObject(Of Auth.TokenResp)(response.Content)
            Else
                Throw New Exception(response.Content)
            End If
        Catch ex As Exception
            LogError(ex, "ObterToken", "Response API: " & response.Content)
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Reuses the token cached in the mirevel_app row matched by client id and secret. A
    ''' new one is fetched only when the row has no token or the server time has passed its expiry.
    ''' A new token is written back with expiry set to server time plus expires_in seconds, so 3600
    ''' gives one hour from now. Two matching rows are rejected, and errors are logged and rethrown.
    ''' </summary>
    Private Sub Token()
        Try
            ' Loads the configuration that fills DtAppTerceiros, then refreshes DataHoraServidor,
            ' the clock used both for the expiry test and for the new expiry.
            _configuracoes.ObterConfiguracao(0)
            utilitarios.ObterDataHoraServidor(False)
            ' When there are no app rows at all, nothing happens and _token keeps its previous
            ' value, which is empty on a fresh instance.
            If _configuracoes.Geral.DtAppTerceiros.Rows.Count > 0 Then
                Dim novo As Auth.TokenResp = Nothing
                ' Quotes are doubled for the filter-expression literal, and backslashes are left
                ' as they are.
                Dim dr() As DataRow = _configuracoes.Geral.DtAppTerceiros.Select("user_name='" & EscaparTexto(_clientId, False) & "' and password='" & EscaparTexto(_clientSecret, False) & "'")
                If dr.Length > 1 Then Throw New Exception("Configuração Rappi está duplicada! Existem dois apps com a mesma configuração ativos.")
                Dim dataExpiracao As Date = dr(0)("ifood_data_expiracao_token")
                If Not String.IsNullOrEmpty(dr(0)("ifood_token")) Then
                    ' Only a server time strictly later than the expiry forces a refresh; at
                    ' exactly the expiry instant the stored token is still used.
                    If (utilitarios.DataHoraServidor > dataExpiracao) Then
                        novo = ObterToken()
                        _token = novo.access_token
                    Else
                        _token = dr(0)("ifood_token")
                    End If
                Else
                    novo = ObterToken()
                    If Not IsNothing(novo) Then _token = novo.access_token
                End If
                ' Here EscaparTexto also doubles backslashes, because the token lands in a SQL
                ' string literal.
                If Not IsNothing(novo) Then utilitarios.RealizaConecaoMysqlDataTable("UPDATE mirevel_app SET ifood_token='" & EscaparTexto(_token) & "',ifood_data_expiracao_token='" & utilitarios.FormataDataHoraMysql(utilitarios.DataHoraServidor.AddSeconds(novo.expires_in)) & "' WHERE id=" & dr(0)("id"), TipoConexaoBancoDados.LOCAL, "", "evrafen")
            End If
        Catch ex As Exception
            LogError(ex, "Token")
        End Try
    End Sub

    ''' <summary>
    ''' Lists orders from the orders endpoint with the current _token and does not call Token
    ''' itself. A non-200 reply becomes a WebException with the body, which is logged and rethrown.
    ''' </summary>
    Private Function GetOrders() As List(Of Rappi.Order)
        Try
            Dim urlBuscarPedidosPendentes As String = _urlBase & "/api/v2/restaurants-integrations-public-api/orders"
            Dim request As New RestRequest
            Dim listaPedidos As New List(Of Rappi.Order)
            request.Method = Method.GET
            request.AddHeader("x-authorization", "bearer " & _token)

            Dim response As RestResponse = utilitarios.WebService(urlBuscarPedidosPendentes, request, 0, False)
            If (response.StatusCode = HttpStatusCode.OK) Then
                ' An empty JSON array gives an empty list, which ObterPedidos then iterates zero
                ' times.
                listaPedidos = JsonConvert.DeserializeObject(Of List(Of Rappi.Order))(response.Content)
                If listaPedidos.Any Then
                    ' Debug.Write is compiled only into DEBUG builds, so this branch does nothing
                    ' in release builds.
                    Debug.Write("Contém pedidos")
                End If
            Else
                Throw New System.Net.WebException(response.Content)
            End If
            Return listaPedidos
        Catch ex As Exception
            LogError(ex, "GetOrders")
        End Try

    End Function
    ''' <summary>
    ''' Refreshes the token, then fetches the event list of one order. Errors are logged under the
    ''' name GetOrders and rethrown.
    ''' </summary>
    Private Function VerificarEvento(idPedido As String) As List(Of EventOrder)
        Try
            Dim urlBuscarPedidosPendentes As String = _urlBase & $"/api/v2/restaurants-integrations-public-api/orders/{idPedido}/events"
            Dim request As New RestRequest
            Dim listaEventos As New List(Of EventOrder)
            Token()
            request.Method = Method.GET
            request.AddHeader("x-authorization", "bearer " & _token)

            Dim response As RestResponse = utilitarios.WebService(urlBuscarPedidosPendentes, request, 0, False)
            If (response.StatusCode = HttpStatusCode.OK) Then
                listaEventos = JsonConvert.DeserializeObject(Of List(Of EventOrder))(response.Content)
            Else
                Throw New System.Net.WebException(response.Content)
            End If
            Return listaEventos
        Catch ex As Exception
            LogError(ex, "GetOrders")
        End Try
    End Function


    ''' <summary>
    ''' Takes one order with a PUT to its take endpoint after a token refresh. A status other than
    ''' 200, or any exception including a token failure, is logged without rethrow and yields False,
    ''' so callers only see the Boolean.
    ''' </summary>
    Public Function ConfirmarPedido(idPedido As String) As Boolean
        Try
            Dim urlBuscarPedidosPendentes As String = _urlBase & $"/api/v2/restaurants-integrations-public-api/orders/{idPedido}/take"
            Dim request As New RestRequest
            Dim listaEventos As New List(Of EventOrder)
            Token()
            request.Method = Method.PUT
            request.AddHeader("x-authorization", "bearer " & _token)

            Dim response As RestResponse = utilitarios.WebService(urlBuscarPedidosPendentes, request, 0, False)
            If (response.StatusCode = HttpStatusCode.OK) Then
                Return True
            Else
                Throw New System.Net.WebException(response.Content)
            End If
        Catch ex As Exception
            LogError(ex, "GetOrders", "", False)
            Return False
        End Try

    End Function

#Region "Funções de tratamento"


    ''' <summary>
    ''' The expected time is creation time plus max_cooking_time minutes, so an order created at
    ''' 19:40 with 25 gives 20:05. Only the delivery case carries the shipping charge. A Nothing
    ''' order, or a method not listed, returns a default cls_metodoEntrega.
    ''' </summary>
    Private Function TratarModoEntrega(orderDetail As Rappi.Order) As cls_metodoEntrega

        Dim tpmodoEntrega As New cls_metodoEntrega
        Try

            If Not IsNothing(orderDetail) Then
                Select Case orderDetail.order_detail.delivery_method
                    Case Rappi.DeliveryMethod.delivery
                        tpmodoEntrega = New cls_metodoEntrega With {.deliveredBy = deliveredByEnum.MERCHANT, .id = deliveryMethodIdEnum.DEFAULT, .mode = deliveryMethodModeEnum.DELIVERY, .dataEntrega = orderDetail.order_detail.created_at.AddMinutes(orderDetail.order_detail.max_cooking_time), .value = orderDetail.order_detail.totals.charges.shipping, .table = ""}
                    Case Rappi.DeliveryMethod.pickup
                        tpmodoEntrega = New cls_metodoEntrega With {.deliveredBy = deliveredByEnum.NOT_APPLICABLE, .id = deliveryMethodIdEnum.DEFAULT, .mode = deliveryMethodModeEnum.TAKEOUT, .dataEntrega = orderDetail.order_detail.created_at.AddMinutes(orderDetail.order_detail.max_cooking_time), .table = ""}
                    Case Rappi.DeliveryMethod.marketplace
                        tpmodoEntrega = New cls_metodoEntrega With {.deliveredBy = deliveredByEnum.NOT_APPLICABLE, .id = deliveryMethodIdEnum.DEFAULT, .mode = deliveryMethodModeEnum.INDOOR, .dataEntrega = orderDetail.order_detail.created_at.AddMinutes(orderDetail.order_detail.max_cooking_time), .table = ""}

                End Select
            End If
        Catch ex As Exception
            LogError(ex, "TratarModoEntrega")

        End Try
        Return tpmodoEntrega
    End Function
    ''' <summary>
    ''' Builds at most one CART-level benefit, recording discount_by_support and the whole
    ''' total_discounts as the two sponsorship values.
    ''' </summary>
    Private Function TratarDadosBeneficio(orderDetail As Rappi.Order) As List(Of cls_beneficios)
        Dim tplistaBeneficios As New List(Of cls_beneficios)
        Try
            If Not IsNothing(orderDetail.order_detail.totals.total_discounts) Then
                tplistaBeneficios.Add(New cls_beneficios With {.value = orderDetail.order_detail.totals.total_discounts, .Target = "CART",
                                      .sponsorshipValues = New cls_sponsorshipValues With {.IFOOD = orderDetail.order_detail.totals.discount_by_support, .MERCHANT = orderDetail.order_detail.totals.total_discounts}})

            End If
        Catch ex As Exception
            LogError(ex, "TratarDadosBeneficio")
        End Try
        Return tplistaBeneficios
    End Function
    ''' <summary>
    ''' Street, neighborhood and complement pass through TrataTextoSemAcentuacaoComLimitador with a
    ''' limit of 255. complete_address is kept as the address note, and the coordinates are left
    ''' blank. A missing order_detail or delivery_information yields an empty cls_dados_endereco.
    ''' </summary>
    Private Function TratarEnderecoCliente(orderDetail As Rappi.Order) As cls_dados_endereco
        Dim tpDadosEndereco As New cls_dados_endereco
        Try
            If Not IsNothing(orderDetail.order_detail) Then
                If Not IsNothing(orderDetail.order_detail.delivery_information) Then

                    tpDadosEndereco = New cls_dados_endereco With {.bairro = utilitarios.TrataTextoSemAcentuacaoComLimitador(orderDetail.order_detail.delivery_information.neighborhood, 255), .cep = orderDetail.order_detail.delivery_information.postal_code, .cidade = orderDetail.order_detail.delivery_information.city, .endereco = utilitarios.TrataTextoSemAcentuacaoComLimitador(orderDetail.order_detail.delivery_information.street_name, 255), .endereco_numero = orderDetail.order_detail.delivery_information.street_number, .complemento_endereco = utilitarios.TrataTextoSemAcentuacaoComLimitador(orderDetail.order_detail.delivery_information.complement, 255), .obs_endereco = orderDetail.order_detail.delivery_information.complete_address, .cliente_latitude = "", .cliente_longitude = ""}

                End If
            End If
        Catch ex As Exception
            LogError(ex, "TratarEnderecoCliente")
        End Try
        Return tpDadosEndereco
    End Function

    ''' <summary>
    ''' Also repairs the order it reads: a missing customer is replaced by an empty Customer, and a
    ''' Nothing phone by "". ObterPedidos relies on this when it later reads
    ''' pedido.customer.phone_number for numeroLocalizador, which is why this mapping runs first
    ''' there.
    ''' </summary>
    Private Function TratarDadosCliente(orderDetail As Rappi.Order) As cls_dados_cliente
        Dim tpCliente As New cls_dados_cliente
        Try
            If Not IsNothing(orderDetail.customer) Then
                tpCliente = New cls_dados_cliente

                tpCliente.codigoClienteApp = orderDetail.customer.phone_number
                tpCliente.cpf_cnpj = orderDetail.customer.document_number
                tpCliente.nome_cliente = orderDetail.customer.first_name
                tpCliente.sobrenome_cliente = orderDetail.customer.last_name
                ' A first_name containing spaces is split at the first one, and the rest moves to
                ' the surname: "Ana Maria" with last name "Souza" gives the name "Ana" and the
                ' surname "Maria Souza".
                If orderDetail.customer.first_name.Contains(" ") Then
                    tpCliente.nome_cliente = orderDetail.customer.first_name.Substring(0, orderDetail.customer.first_name.IndexOf(" "))
                    tpCliente.sobrenome_cliente = (orderDetail.customer.first_name.Substring(orderDetail.customer.first_name.IndexOf(" ") + 1) & " " & orderDetail.customer.last_name).Trim()
                End If


                ' The area code is fixed at "11". The whole phone, with spaces removed, goes to
                ' telefone without any area code split out.
                tpCliente.ddd = "11"
                tpCliente.telefone = ""
                If IsNothing(orderDetail.customer.phone_number) Then
                    orderDetail.customer.phone_number = ""
                Else
                    If (Not String.IsNullOrEmpty(orderDetail.customer.phone_number)) Then tpCliente.telefone = orderDetail.customer.phone_number.Replace(" ", "")
                End If
                ' The two names are joined without a separator, so "Ana" and "Souza" produce
                ' "AnaSouza".
                tpCliente.nome_completo_cliente = $"{orderDetail.customer.first_name}{orderDetail.customer.last_name}"

                tpCliente.DadosEndereco = TratarEnderecoCliente(orderDetail)
                tpCliente.taxaEntrega = orderDetail.order_detail.totals.charges.shipping
            Else
                orderDetail.customer = New Rappi.Customer
            End If
        Catch ex As Exception

            LogError(ex, "TratarDadosCliente")
        End Try
        Return tpCliente
    End Function

    ''' <summary>
    ''' Produces one main payment line, plus a paid VOUCHER line when Rappi credits or Rappi Pay
    ''' were used. The main line's category comes from the table below, keyed by the upper-cased
    ''' payment_method name. The list stays Nothing when totals is missing.
    ''' </summary>
    Private Function TratarFormasPagamento(orderDetail As Rappi.Order) As List(Of cls_forma_pagamento)
        Dim tpListaPagamentos As List(Of cls_forma_pagamento) = Nothing
        Dim observacao As String = ""
        Try

            If Not IsNothing(orderDetail.order_detail.totals) Then
                ' A value containing a slash is split into tipo and description; otherwise the
                ' same text serves as both. So CASH yields tipo ESPECIE with description DINHEIRO,
                ' and CC yields CREDITO for both.
                Dim relacaoFormaPgtoGw = New Dictionary(Of String, String) From
            {
                {"CASH", "ESPECIE/DINHEIRO"},
                {"RAPPI_PAY", "CREDITO"},
                {"CC", "CREDITO"},
                {"PAYPAL", "CREDITO"},
                {"EDENRED", "CREDITO"},
                {"WEBPAY", "CREDITO"},
                {"MASTERPASS", "CREDITO"},
                {"DC", "CREDITO"},
                {"POS_TERMINAL", "CREDITO"},
                {"ELO", "CREDITO"},
                {"SODEXO", "TICKET"},
                {"VALE_R", "TICKET"},
                {"TICKET_R", "TICKET"},
                {"ALELO", "TICKET"},
                {"VISA_CHECKOUT", "TICKET"},
                {"GOOGLE_PAY", "CREDITO"},
                {"RAPPICORP", "CREDITO"},
                {"PSE", "CREDITO"},
                {"UNKNOWN", "CREDITO"}
            }
                tpListaPagamentos = New List(Of cls_forma_pagamento)
                ' Defaults for a method absent from the table: description DINHEIRO and an empty
                ' tipo, which is later written as ESPECIE, so the method is treated as cash.
                Dim desc As String = "DINHEIRO"
                Dim tipo As String = ""
                Dim strTmp As String = orderDetail.order_detail.payment_method.ToString.ToUpper
                If relacaoFormaPgtoGw.ContainsKey(strTmp) Then
                    desc = relacaoFormaPgtoGw.Item(strTmp)
                    If desc.Contains("/") Then
                        Dim arrDesc As String() = desc.Split("/")
                        tipo = arrDesc(0)
                        desc = arrDesc(1)
                    Else
                        tipo = relacaoFormaPgtoGw.Item(strTmp)
                    End If
                End If
                ' Cash orders that are pickup or marketplace are charged total_order; every other
                ' case uses total_to_pay.
                tpListaPagamentos.Add(New cls_forma_pagamento With {
            .integracao_codigo_pagamento = strTmp,
            .bandeiraCartao = "",
            .troco = 0,
                    .valor = FormatarValor(If((orderDetail.order_detail.delivery_method = Rappi.DeliveryMethod.marketplace OrElse orderDetail.order_detail.delivery_method = Rappi.DeliveryMethod.pickup) AndAlso orderDetail.order_detail.payment_method = Rappi.PaymentMethod.cash, orderDetail.order_detail.totals.total_order, orderDetail.order_detail.totals.total_to_pay)),
                    .tipo = If(String.IsNullOrEmpty(tipo), "ESPECIE", tipo),
                    .pagamentoOnline = (orderDetail.order_detail.totals.total_to_pay = 0)
            })
                ' The list holds only this line at this point, so the index is 0. A total_to_pay
                ' of 0 marks the order as prepaid: it is labelled RAPPI ONLINE (PAGO) and forced
                ' to CREDITO whatever the method. Otherwise a non-cash method reads, for example,
                ' "CREDITO (A RECEBER)", and cash leaves the description unset.
                Dim indexPagamento As Integer = tpListaPagamentos.Count - 1
                If (tpListaPagamentos.Item(indexPagamento).pagamentoOnline) Then
                    tpListaPagamentos.Item(indexPagamento).descricao = $"RAPPI ONLINE (PAGO)"
                    tpListaPagamentos.Item(indexPagamento).tipo = "CREDITO"
                Else
                    If (desc <> "DINHEIRO") Then
                        tpListaPagamentos.Item(indexPagamento).descricao = $"{desc} (A RECEBER)"
                    End If


                End If

            End If
            If Not IsNothing(orderDetail.order_detail.totals.other_totals) Then
                ' Rappi credits and Rappi Pay are summed into one amount, so 5 plus 10 gives a
                ' single VOUCHER (PAGO) line of 15.
                Dim vlPagamento As Double = FormatarValor(orderDetail.order_detail.totals.other_totals.total_rappi_credits + orderDetail.order_detail.totals.other_totals.total_rappi_pay)
                If (vlPagamento > 0) Then
                    tpListaPagamentos.Add(New cls_forma_pagamento With {
                       .descricao = $"VOUCHER (PAGO)",
                    .integracao_codigo_pagamento = "VOUCHER",
                    .pagamentoOnline = True,
                    .troco = 0,
                    .valor = vlPagamento,
                    .bandeiraCartao = "VOUCHER",
                        .transacaoCartao = "VOUCHER",
                        .tipo = "CREDITO"
                    })

                End If
            End If
        Catch ex As Exception
            LogError(ex, "TratarFormasPagamento")
        End Try
        Return tpListaPagamentos
    End Function

    ''' <summary>
    ''' Subitems whose sku is numerically 10000 contribute their names to the note, one per line.
    ''' They are removed after the loop, because the list cannot change while For Each walks it.
    ''' Comments come first, so "no onion" plus a note subitem "well done" gives "no onion" CRLF
    ''' "well done". TratarProdutos calls this before typing the product, so removed subitems are
    ''' never looked up or added, and they are missing from the stored JSON.
    ''' </summary>
    Private Function TratarObservacao(itemPrincipal As Rappi.OrderItem) As String
        Try
            Dim observacao As String = String.Empty
            Dim listaIgnorarSubitens As New List(Of Rappi.Item)
            If Not IsNothing(itemPrincipal.subitems) Then
                If (itemPrincipal.subitems.Count > 0) Then
                    For Each item In itemPrincipal.subitems
                        If (IsNumeric(item.sku)) Then
                            If (CDbl(item.sku) = 10000) Then
                                If (String.IsNullOrEmpty(observacao)) Then
                                    observacao = item.name
                                Else
                                    observacao = observacao & vbCrLf & item.name
                                End If
                                listaIgnorarSubitens.Add(item)
                            End If
                        End If
                    Next
                    listaIgnorarSubitens.ForEach(Sub(x) itemPrincipal.subitems.Remove(x))
                End If
            End If
            If (Not String.IsNullOrEmpty(itemPrincipal.comments)) Then observacao = itemPrincipal.comments + IIf(String.IsNullOrEmpty(observacao), "", vbCrLf + observacao)
            Return observacao
        Catch ex As Exception
            LogError(ex, "TratarObservacao")
        End Try
    End Function

    ''' <summary>
    ''' Returns "PIZZA" or "COMBO" from the catalog flags of the licensed store (Pizza wins if both
    ''' are set), or Nothing when the product is not found or has neither flag. cadastro and licenca
    ''' are recreated when Nothing; licence data is loaded only in that case, and otherwise the copy
    ''' already loaded is used.
    ''' </summary>
    Private Function ProdutoEspecial(codigoProduto As Long) As String
        Try
            If IsNothing(cadastro) Then cadastro = New GwCadastro.Operacoes
            If IsNothing(licenca) Then
                licenca = New GwLicenca.Gw.Licenca
                licenca.ObterDadosLicenca()
            End If
            cadastro.Produtos.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
            cadastro.Produtos.DadosGerais.CodigoProduto = codigoProduto
            If (cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.LOCAL, True, True, False, False, "", False)) Then
                If cadastro.Produtos.DadosGerais.Pizza Then
                    Return "PIZZA"
                ElseIf cadastro.Produtos.DadosGerais.Combo Then
                    Return "COMBO"
                End If
            Else
                Return Nothing
            End If

            Return Nothing
        Catch ex As Exception
            LogError(ex, "ProdutoEspecial")
        End Try
    End Function

    ''' <summary>
    ''' Appends one additional to produtoGw.Adicionais, creating the list if needed, and returns the
    ''' same object, so callers may ignore the result. A non-numeric sku leaves codigo_produto at 0.
    ''' Every price field takes subitem.price as given, which the callers have already multiplied by
    ''' quantity.
    ''' </summary>
    Private Function IncluirItemAdicional(produtoGw As cls_produtos, itemPrincipal As Rappi.OrderItem, subitem As Rappi.Item) As cls_produtos
        Try

            If (IsNothing(produtoGw.Adicionais)) Then produtoGw.Adicionais = New List(Of cls_produtos_adicionais)
            Dim tpAdicional As New cls_produtos_adicionais
            Int64.TryParse(subitem.sku, tpAdicional.codigo_produto)
            tpAdicional.descricao_produto = subitem.name
            tpAdicional.quantidade = subitem.quantity
            tpAdicional.valor_unitario = FormatarValor(subitem.price)
            tpAdicional.total = FormatarValor(subitem.price)
            tpAdicional.total_com_servico = FormatarValor(subitem.price)
            tpAdicional.acrescimo = 0
            tpAdicional.subtotal = FormatarValor(subitem.price)
            produtoGw.Adicionais.Add(tpAdicional)
        Catch ex As Exception
            LogError(ex, "IncluirItemAdicional")
        End Try
        Return produtoGw
    End Function

    ''' <summary>
    ''' When the item sku is "10000" and the item has subitems, the first subitem is the real
    ''' product and the item only groups it. Otherwise the item itself is the product, and every
    ''' subitem becomes an additional.
    ''' </summary>
    Private Function TratarProdutoInteiro(itemPrincipal As Rappi.OrderItem) As cls_produtos
        Dim produtoGw As New cls_produtos
        Try
            Dim PossuiItemInteiro As Boolean = False
            If (itemPrincipal.sku = "10000") Then
                If (Not IsNothing(itemPrincipal.subitems)) Then
                    If (itemPrincipal.subitems.Count > 0) Then PossuiItemInteiro = True
                End If
            End If


            If (PossuiItemInteiro) Then
                produtoGw.codigo_produto = CLng(itemPrincipal.subitems(0).sku)
                produtoGw.descricao_produto = itemPrincipal.subitems(0).name
                ' Quantities multiply: an item quantity of 2 with a first subitem of quantity 1
                ' and price 30 gives quantity 2 and totals of 60.
                produtoGw.quantidade = itemPrincipal.quantity * itemPrincipal.subitems(0).quantity
                produtoGw.valor_unitario = FormatarValor(itemPrincipal.subitems(0).price)
                produtoGw.total = FormatarValor(itemPrincipal.subitems(0).price) * produtoGw.quantidade
                produtoGw.total_com_servico = FormatarValor(itemPrincipal.subitems(0).price) * produtoGw.quantidade
                produtoGw.tipo_produto = TipoProdutoEnum.INTEIRO
                produtoGw.Adicionais = New List(Of cls_produtos_adicionais)
                produtoGw.subtotal = FormatarValor(itemPrincipal.subitems(0).price) * produtoGw.quantidade
                produtoGw.acrescimo = 0

                For Each subitem In itemPrincipal.subitems

                    ' Subitems are scaled in place to the item quantity and to a line price:
                    ' quantity 1 at price 3 under an item of 2 becomes quantity 2 at price 6.
                    ' These values remain on the order and reach its serialized JSON.
                    subitem.quantity = subitem.quantity * itemPrincipal.quantity
                    subitem.price = FormatarValor(subitem.price) * subitem.quantity

                    IncluirItemAdicional(produtoGw, itemPrincipal, subitem)
                Next
                ' The first subitem was also added as an additional, and it is dropped here by
                ' matching its code. Single throws when no additional, or more than one, has that
                ' code, and the error is logged and rethrown.
                produtoGw.Adicionais.Remove(produtoGw.Adicionais.Single(Function(item) item.codigo_produto = produtoGw.codigo_produto))
            Else
                ' TryParse writes the parsed code into codigo_produto and leaves 0 on failure; IIf
                ' then keeps that value or 0.
                produtoGw.codigo_produto = IIf(Long.TryParse(itemPrincipal.sku, produtoGw.codigo_produto), produtoGw.codigo_produto, 0)
                produtoGw.descricao_produto = itemPrincipal.name
                produtoGw.quantidade = itemPrincipal.quantity
                produtoGw.valor_unitario = FormatarValor(itemPrincipal.price)
                produtoGw.total = FormatarValor(itemPrincipal.price) * itemPrincipal.quantity
                produtoGw.total_com_servico = FormatarValor(itemPrincipal.price) * itemPrincipal.quantity
                produtoGw.acrescimo = 0
                produtoGw.subtotal = FormatarValor(itemPrincipal.price) * itemPrincipal.quantity
                produtoGw.tipo_produto = TipoProdutoEnum.INTEIRO
                produtoGw.Adicionais = New List(Of cls_produtos_adicionais)
                If Not IsNothing(itemPrincipal.subitems) Then
                    For Each subitem In itemPrincipal.subitems
                        subitem.quantity = subitem.quantity * itemPrincipal.quantity
                        subitem.price = FormatarValor(subitem.price) * subitem.quantity
                        IncluirItemAdicional(produtoGw, itemPrincipal, subitem)
                    Next
                End If
            End If
        Catch ex As Exception
            LogError(ex, "TratarProdutoInteiro")
        End Try
        Return produtoGw
    End Function

    ''' <summary>
    ''' Numeric subitems found in the catalog as pizzas become flavors in listaBorda. All other
    ''' subitems become additionals, with code 0 when the sku is not numeric. The first flavor
    ''' becomes the product and the rest go to Montagem, and an item with no subitems falls back to
    ''' TratarProdutoInteiro. It reads licenca.Cliente(0) without loading the licence, relying on
    ''' VerificaPedido having done so.
    ''' </summary>
    Private Function TratarProdutosPizza(itemPrincipal As Rappi.OrderItem) As cls_produtos
        Dim produtoGw As New cls_produtos
        Try
            Dim quantidadeTotalParticipacao As Integer = 0
            Dim quantidadeitem As Double = itemPrincipal.quantity
            Dim FracaoCadaPizza As Decimal = 0
            Dim SobraFracao As Decimal = 0

            Dim listaBorda As New List(Of cls_produtos_montagem)
            Dim listaAdicionaisPizza As New List(Of cls_produtos_adicionais)
            Dim vlTotalItem As Double = 0
            Dim totalProduto As Decimal = 0
            Dim ContemPrecoTamanho As Boolean = False
            If IsNothing(cadastro) Then cadastro = New GwCadastro.Operacoes
            cadastro.Produtos.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)


            If (Not IsNothing(itemPrincipal.subitems)) Then
                For Each subitem In itemPrincipal.subitems
                    If (IsNumeric(subitem.sku)) Then
                        cadastro.Produtos.DadosGerais.CodigoProduto = CDbl(subitem.sku)
                        ' A failed lookup clears the Pizza flag, so the flag left by the previous
                        ' subitem's lookup is not reused.
                        If (Not cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.LOCAL, True, True, False, False, "", False)) Then
                            cadastro.Produtos.DadosGerais.Pizza = False
                        End If
                        If cadastro.Produtos.DadosGerais.Pizza Then
                            listaBorda.Add(New cls_produtos_montagem With {.acrescimo = 0,
                                           .codigo_produto = CLng(subitem.sku),
                                           .descricao_produto = subitem.name,
                                           .desconto = 0,
                                           .quantidade = subitem.quantity,
                                            .valor_unitario = FormatarValor(subitem.price),
                                           .subtotal = FormatarValor(subitem.price),
                                                .total = FormatarValor(subitem.price)
                                        })
                        Else
                            listaAdicionaisPizza.Add(New cls_produtos_adicionais With {.acrescimo = 0.00,
                                            .valor_unitario = FormatarValor(subitem.price),
                                                .codigo_produto = CLng(subitem.sku),
                                        .total = FormatarValor(subitem.price),
                                .subtotal = FormatarValor(subitem.price),
                                .descricao_produto = subitem.name,
                                .quantidade = subitem.quantity
                         })
                        End If
                    Else
                        listaAdicionaisPizza.Add(New cls_produtos_adicionais With {.codigo_produto = 0, .valor_unitario = FormatarValor(subitem.price),
                         .acrescimo = 0.00,
                         .total = FormatarValor(subitem.price),
                .subtotal = FormatarValor(subitem.price),
                .descricao_produto = subitem.name,
                .quantidade = subitem.quantity})
                    End If

                Next
                ' Each flavor gets an equal share of one pizza; having no flavors is treated as
                ' one, which avoids dividing by zero.
                quantidadeTotalParticipacao = listaBorda.Count
                If (quantidadeTotalParticipacao = 0) Then quantidadeTotalParticipacao = 1

                ' With three decimals kept, three flavors give 0.333 each and a leftover of 0.001.
                ' The leftover goes to the first flavor only, making 0.334 + 0.333 + 0.333 = 1.
                FracaoCadaPizza = CDec(utilitarios.FormataMoedaBrasil(CDec(1 / quantidadeTotalParticipacao), True, 3))
                SobraFracao = CDec(utilitarios.FormataMoedaBrasil(1 - (FracaoCadaPizza * quantidadeTotalParticipacao), True, 3))

                ' Each flavor is priced as a whole pizza of that flavor, n times its listed value.
                ' Two flavors listed at 20 and 25 get unit values 40 and 50 and, at half each,
                ' total_com_servico values of 20 and 25. total is cleared.
                For Each item In listaBorda
                    vlTotalItem = CDbl(item.quantidade) * quantidadeitem
                    totalProduto = quantidadeTotalParticipacao * item.total
                    item.quantidade = FracaoCadaPizza + SobraFracao
                    item.valor_unitario = totalProduto
                    item.total_com_servico = item.quantidade * totalProduto
                    item.acrescimo = 0
                    item.total = 0
                    SobraFracao = 0
                Next

                ' When the item itself is the size line (sku 10000) with a positive price, that
                ' price and the item quantity override the first flavor's values.
                ContemPrecoTamanho = IsNumeric(itemPrincipal.sku) AndAlso (CDbl(itemPrincipal.sku) = 10000)

                If (ContemPrecoTamanho AndAlso FormatarValor(itemPrincipal.price) > 0) Then
                    listaBorda(0).total_com_servico = FormatarValor(itemPrincipal.price) * itemPrincipal.quantity
                    listaBorda(0).valor_unitario = FormatarValor(itemPrincipal.price)
                    listaBorda(0).quantidade = itemPrincipal.quantity
                    listaBorda(0).subtotal = FormatarValor(itemPrincipal.price) * itemPrincipal.quantity

                End If

                If (listaBorda.Count > 0) Then
                    produtoGw.codigo_produto = listaBorda(0).codigo_produto
                    produtoGw.descricao_produto = listaBorda(0).descricao_produto
                    produtoGw.total_com_servico = listaBorda(0).total_com_servico
                    produtoGw.valor_unitario = listaBorda(0).valor_unitario
                    produtoGw.quantidade = listaBorda(0).quantidade
                    produtoGw.tipo_produto = TipoProdutoEnum.PIZZA
                    produtoGw.subtotal = listaBorda(0).subtotal
                    produtoGw.Adicionais = listaAdicionaisPizza
                    ' After its values are copied, the first flavor is removed, so Montagem holds
                    ' only the remaining flavors.
                    listaBorda.Remove(listaBorda.Item(0))
                    produtoGw.Montagem = listaBorda
                Else
                    ' No subitem was a catalog pizza, so the item itself is the product; CLng
                    ' throws when its sku is not numeric.
                    produtoGw.codigo_produto = CLng(itemPrincipal.sku)
                    produtoGw.descricao_produto = itemPrincipal.name
                    produtoGw.quantidade = itemPrincipal.quantity
                    produtoGw.tipo_produto = TipoProdutoEnum.PIZZA
                    produtoGw.total = FormatarValor(itemPrincipal.price)
                    produtoGw.total_com_servico = FormatarValor(itemPrincipal.price)
                    produtoGw.valor_unitario = FormatarValor(itemPrincipal.price)
                End If

            Else
                Return TratarProdutoInteiro(itemPrincipal)
            End If
            ' Dropped so the next ProdutoEspecial or pizza call builds a fresh catalog object; the
            ' early Return above skips this step.
            cadastro = Nothing

        Catch ex As Exception
            LogError(ex, "TratarProdutosPizza")
        End Try
        Return produtoGw
    End Function

    ''' <summary>
    ''' For each item it first rejects clashing PDV codes, then extracts the note and decides the
    ''' type from the item sku and then its subitems. It dispatches to TratarProdutosPizza or
    ''' TratarProdutoInteiro. The duplicate-code exception is rethrown unlogged, so ObterPedidos
    ''' logs it together with the order JSON, while other errors are logged and rethrown by
    ''' LogError.
    ''' </summary>
    Private Function TratarProdutos(order As Rappi.Order)
        Dim produtos As List(Of cls_produtos) = Nothing
        Dim observacao As String = String.Empty
        Try
            If Not IsNothing(order.order_detail.items) Then
                produtos = New List(Of cls_produtos)
                For Each itemPrincipal In order.order_detail.items
                    Dim tpProduto As cls_produtos = Nothing
                    Dim tpproduto_apoio As String = Nothing
                    observacao = String.Empty

                    If Not IsNothing(itemPrincipal.subitems) Then
                        If (itemPrincipal.subitems.Count > 0) Then
                            Dim listRemove As New List(Of Rappi.Item)
                            Dim ConteProdutoRepetido As Boolean = False
                            Dim observacaoProduto As String = ""
                            For Each subitem In itemPrincipal.subitems
                                ' A subitem triggers the error only when at least two other
                                ' subitems share its sku under different names. Subitems with sku
                                ' 5 named A, B and C fail, while only A and B with sku 5 pass.
                                listRemove = itemPrincipal.subitems.Where(Function(ob) ob.sku = subitem.sku AndAlso ob.name <> subitem.name).ToList()
                                If (listRemove.Count > 1) Then
                                    ConteProdutoRepetido = True
                                    Exit For
                                End If
                            Next
                            If (ConteProdutoRepetido) Then
                                listRemove.ForEach(Sub(d) observacaoProduto = observacaoProduto & $"Código: {d.sku} Nome: {d.name}" & vbCrLf)
                                Throw New ExceptionIfood("Existem ítens neste pedido que estão com o código de PDV repetidos. Revise seu cardápio do Rappi! Seguem os ítens:" & vbCrLf & observacaoProduto)
                            End If
                        End If
                    End If

                    observacao = TratarObservacao(itemPrincipal)

                    ' Skus 10000 and 0 are not looked up. In that case, or when the lookup finds
                    ' nothing, the first subitem found as pizza or combo decides the type.
                    If (IsNumeric(itemPrincipal.sku)) Then
                        If (CDbl(itemPrincipal.sku) <> 10000) And CDbl(itemPrincipal.sku) <> 0 Then
                            tpproduto_apoio = ProdutoEspecial(CLng(itemPrincipal.sku))
                        End If
                    End If
                    If IsNothing(tpproduto_apoio) Then
                        If Not IsNothing(itemPrincipal.subitems) Then
                            If (itemPrincipal.subitems.Count > 0) Then
                                For Each subitem In itemPrincipal.subitems
                                    If (IsNumeric(subitem.sku)) Then
                                        If (CDbl(subitem.sku) <> 0) Then
                                            tpproduto_apoio = ProdutoEspecial(CLng(subitem.sku))
                                            If Not IsNothing(tpproduto_apoio) Then
                                                Exit For
                                            End If
                                        End If
                                    End If
                                Next
                            End If
                        End If
                    End If


                    ' Nothing compares equal to an empty string here, so a type that was not found
                    ' becomes INTEIRO. COMBO is kept but falls into Case Else, so it is handled as
                    ' a whole product.
                    If tpproduto_apoio <> TipoProdutoEnum.PIZZA.ToString And tpproduto_apoio <> TipoProdutoEnum.COMBO.ToString Then
                        tpproduto_apoio = TipoProdutoEnum.INTEIRO.ToString
                    End If
                    Select Case tpproduto_apoio
                        Case "PIZZA"

                            tpProduto = TratarProdutosPizza(itemPrincipal)
                        Case Else
                            tpProduto = TratarProdutoInteiro(itemPrincipal)
                    End Select
                    tpProduto.observacao_pedido = observacao
                    ' A pizza's quantity usually holds the first flavor's share, such as 0.5 with
                    ' two flavors, which differs from the item quantity and triggers the loop. The
                    ' size-priced case sets it to the item quantity, so it is added once.
                    If (tpProduto.tipo_produto = TipoProdutoEnum.PIZZA) AndAlso tpProduto.quantidade <> itemPrincipal.quantity Then
                        ' When the product does not already carry the item quantity, a pizza item
                        ' of quantity 2 adds the same cls_produtos instance twice, so
                        ' a change to one entry shows in every copy.
                        For index As Integer = 0 To itemPrincipal.quantity - 1
                            produtos.Add(tpProduto)
                        Next
                    Else
                        produtos.Add(tpProduto)
                    End If
                Next
            End If

        Catch ex As ExceptionIfood
            Throw ex
        Catch ex As Exception
            LogError(ex, "TratarProdutos")
        End Try
        Return produtos
    End Function
#End Region

    ''' <summary>
    ''' Returns True when the local sales table has no row for this order id, store and app, meaning
    ''' the order is new. It reloads licence data on every call, which the later pizza mapping
    ''' depends on. Any failure is logged without rethrow and returns False, so the order is skipped
    ''' in that pass. The return type is Object, hence the CBool at the call.
    ''' </summary>
    Private Function VerificaPedido(pedido As Rappi.Order, appId As Integer)
        Try
            licenca.ObterDadosLicenca()
            Dim dtPedido As DataTable = utilitarios.RealizaConecaoMysqlDataTable("SELECT id_pedido FROM gw_vendas_ifood WHERE correlationId='" & EscaparTexto(pedido.order_detail.order_id) & "' AND idloja='" & CStr(licenca.Cliente(0).DadosFiscais.IdLoja) & "' AND app_id='" & CStr(appId) & "'", TipoConexaoBancoDados.LOCAL, "", "evrafen")
            Return dtPedido.Rows.Count = 0
        Catch ex As Exception
            LogError(ex, "VerificaPedido", , False)
            Return False
        End Try
    End Function


#Region "Ações de Pedido"

    ''' <summary>
    ''' A failure in one order is logged with its JSON and skips only that order. A failure getting
    ''' the token or the list is logged and ends the pass with whatever was collected. The function
    ''' is marked Async but awaits nothing, so it completes synchronously and returns a finished
    ''' task.
    ''' </summary>
    Public Async Function ObterPedidos(Optional appId As Integer = 0) As Task(Of List(Of cls_pedido_geral)) Implements IPlayer.ObterPedidos
        Dim listaGeral As New List(Of cls_pedido_geral)
        Dim cfg As New cls_funcoes_gerais
        Try
            Token()
            Dim listaPedidos As List(Of Rappi.Order) = GetOrders()
            For Each pedido As Rappi.Order In listaPedidos
                If CBool(VerificaPedido(pedido, appId)) Then
                    Try
                        Dim pedidoGw As New cls_pedido_geral
                        With pedidoGw
                            ' The order of these mappings matters. The customer step fills in the
                            ' missing customer and phone read at numeroLocalizador, modoEntrega
                            ' must exist before dataEntregaPedido, and jsonOriginal is serialized
                            ' last, so it reflects the subitem changes made by TratarProdutos.
                            .DadosCliente = TratarDadosCliente(pedido)
                            .beneficio = TratarDadosBeneficio(pedido)
                            .FormaPagamento = TratarFormasPagamento(pedido)
                            .modoEntrega = TratarModoEntrega(pedido)
                            .Produtos = TratarProdutos(pedido)
                            .agendamento = False
                            .dataEntregaPedido = utilitarios.ConverterParaHorarioDeBrasilia(.modoEntrega.dataEntrega)
                            .dataInicioPreparo = utilitarios.ConverterParaHorarioDeBrasilia(pedido.order_detail.created_at)
                            .dataPedido = utilitarios.ConverterParaHorarioDeBrasilia(pedido.order_detail.created_at)
                            .retiradaBalcao = pedido.order_detail.delivery_method = DeliveryMethod.pickup
                            .subtotal = pedido.order_detail.totals.total_products
                            .taxaEntrega = pedido.order_detail.totals.charges.shipping
                            .totalPedido = pedido.order_detail.totals.total_order
                            .identificacaoPedido = pedido.order_detail.order_id
                            .numeroGuid = pedido.order_detail.order_id
                            .referencia = pedido.order_detail.order_id
                            .idReferenciaInterno = pedido.order_detail.order_id
                            .numeroLocalizador = IIf(String.IsNullOrEmpty(pedido.customer.phone_number), pedido.order_detail.order_id, pedido.customer.phone_number)
                            .numeroPedidoPlayer = pedido.order_detail.order_id
                            ' CInt throws for an order id that is not numeric or exceeds Int32,
                            ' which sends the whole order to the per-order Catch.
                            .numeroPedido = CInt(pedido.order_detail.order_id)
                            .numeroReferencia = pedido.order_detail.order_id
                            .numeroControle = CInt(pedido.order_detail.order_id)
                            .playerApp = PlayerAppEnum.RAPPI
                            .tipoApp = GwEnum.Enuns.TipoApp.Rappi
                            .tipoPedido = TipoPedidoEnum.DELIVERY
                            .statusPedido = StatusPollingEnum.PLACED
                            .jsonOriginal = JsonConvert.SerializeObject(pedido)
                            .merchant = New GeralMerchant With {.id = pedido.store.internal_id, .name = pedido.store.name}
                            .appId = appId
                            .NomeLoja = pedido.store.name
                        End With
                        listaGeral.Add(pedidoGw)
                    Catch ex As Exception
                        LogError(ex, "ObterPedidos", "Pedido estouro: " & JsonConvert.SerializeObject(pedido), False)
                    End Try
                End If
            Next


            ' Saves only the orders that mapped without error; orders already stored were filtered
            ' out by VerificaPedido.
            cfg.GravaPedidoTbMonitor(listaGeral)

        Catch ex As Exception
            LogError(ex, "ObterPedidos", , False)
        End Try

        Return listaGeral
    End Function


#End Region

#Region "Formata Valor"


    ''' <summary>
    ''' Outside homologation, and for zero or negative values, the input comes back unchanged. In
    ''' homologation, a positive value whose text has no comma is rescaled: the last digit is
    ''' dropped and a comma is inserted after the first two. So 2590 becomes 25,9, which is 25.9
    ''' under a comma-decimal culture. Any exception is logged and gives 0.
    ''' </summary>
    Private Function FormatarValor(valor As Double) As Double
        Try
            ' Dots are stripped, and the comma test below relies on the current culture writing
            ' decimals with a comma.
            Dim strValor As String = valor.ToString.Replace(".", "").Replace(".", ",")
            If valor > 0 And _homologacao And strValor.Contains(",") = False Then
                strValor = strValor.Substring(0, strValor.Length - 1)
                strValor = CDbl(strValor.Insert(2, ","))
                Return CDbl(strValor)
            Else
                Return valor
            End If
        Catch ex As Exception
            LogError(ex, "FormatarValor", , False)
            Return 0
        End Try
    End Function

#End Region


End Class
