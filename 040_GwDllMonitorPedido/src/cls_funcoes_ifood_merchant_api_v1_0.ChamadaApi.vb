' Turns iFood order detail responses into the general order model and makes authenticated HTTP
' calls to the merchant API, including fetching the client-credentials OAuth token. ChamarApi is
' the shared transport: it builds the request, adds a bearer token from _token when one is set,
' deserializes JSON into the runtime type of a sample object, and returns a dictionary with
' "header" and "content" entries. ObterTokenC calls it with form-encoded credentials and reduces
' the reply to an expiry date and a token. TratarDadosPedido maps one order and hands the
' customer, benefit, payment, delivery and product parts to other methods of the class.
Imports GwEnum
Imports CytaRio
Imports TorvaBex
Imports GwCadastro
Imports MireVel
Imports RestSharp
Imports GwEnum.Enuns
Imports GwEnum.RetornoIFood
Imports System.Net
Imports System.Data
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Serialization
Imports GwDllMonitorPedido.cls_pedido_geral
Imports System.Threading.Tasks

Partial Public Class cls_funcoes_ifood_merchant_api_v1_0

#Region "Funções Privadas"
    ''' <summary>
    ''' Builds a cls_pedido_geral from one iFood order. Most identifier fields all take displayId,
    ''' and the discount totals are computed from benefits before the object is built.
    ''' </summary>
    Private Function TratarDadosPedido(ByVal pedidoIfood As RespostaDetalhesPedido) As cls_pedido_geral
        Dim vTotalDescontoParcial As Double = 0
        Dim vTotalDescontoAdicional As Double = 0

        ' With no benefits list, both discount totals stay 0.
        If Not IsNothing(pedidoIfood.benefits) Then
            ' The partial total sums every benefit value, and the additional total leaves out
            ' benefits aimed at the delivery fee. For example, 5 on an item plus 3 on DELIVERY_FEE
            ' gives 8 partial and 5 additional.
            vTotalDescontoParcial = pedidoIfood.benefits.Sum(Function(b) b.value)
            vTotalDescontoAdicional = pedidoIfood.benefits _
                .Where(Function(c) Not c.target = "DELIVERY_FEE") _
                .Sum(Function(b) b.value)
        End If

        ' dataEntregaPedido and codigo_coleta read .modoEntrega from the object being built, so
        ' modoEntrega must stay earlier in this initializer. numeroLocalizador falls back to
        ' displayId when the phone localizer is empty. DescontoTotal adds both fees to the
        ' additional discount: 5 + 2 + 7 gives 14.
        Dim pedido As New cls_pedido_geral With {
            .DadosCliente = TratarDadosCliente(pedidoIfood),
            .beneficio = TratarDadosBeneficio(pedidoIfood),
            .FormaPagamento = TratarFormasPagamento(pedidoIfood),
            .modoEntrega = TratarModoEntrega(pedidoIfood),
            .Produtos = TratarProdutos(pedidoIfood),
            .agendamento = pedidoIfood.orderTiming = "SCHEDULED",
            .dataEntregaPedido = .modoEntrega.dataEntrega,
            .dataInicioPreparo = pedidoIfood.preparationStartDateTime,
            .dataPedido = pedidoIfood.createdAt,
            .retiradaBalcao = pedidoIfood.orderType = "TAKEOUT",
            .subtotal = pedidoIfood.total.subTotal,
            .taxaEntrega = pedidoIfood.total.deliveryFee + pedidoIfood.total.additionalFees,
            .totalPedido = pedidoIfood.total.orderAmount,
            .identificacaoPedido = pedidoIfood.id,
            .numeroGuid = pedidoIfood.id,
            .referencia = pedidoIfood.displayId,
            .idReferenciaInterno = pedidoIfood.displayId,
            .numeroLocalizador = IIf(String.IsNullOrEmpty(pedidoIfood.customer.phone.localizer), pedidoIfood.displayId, pedidoIfood.customer.phone.localizer),
            .numeroPedidoPlayer = pedidoIfood.displayId,
            .numeroPedido = pedidoIfood.displayId,
            .numeroReferencia = pedidoIfood.displayId,
            .numeroControle = pedidoIfood.displayId,
            .playerApp = PlayerAppEnum.IFOOD_2,
            .tipoApp = Enuns.TipoApp.IFOOD_V1,
            .tipoPedido = TipoPedidoEnum.TOGO,
            .statusPedido = StatusPollingEnum.PLACED,
            .jsonOriginal = JsonConvert.SerializeObject(pedidoIfood),
            .codigo_coleta = .modoEntrega.codigoColeta,
            .DescontoParcial = vTotalDescontoParcial,
            .DescontoTotal = vTotalDescontoAdicional + pedidoIfood.total.additionalFees + pedidoIfood.total.deliveryFee,
            .NomeLoja = pedidoIfood.merchant.name
                                      }

        Return pedido
    End Function
#End Region

#Region "Funções de Chamada do ApiV1"
    ''' <summary>
    ''' objetoRetorno is used only for its runtime type, which selects the deserialization target.
    ''' Callers read "header" and "content" from the result, and both are missing when
    ''' TratarRetornoApi rejects the response.
    ''' </summary>
    Private Async Function ChamarApi(ByVal url As String, ByVal objetoRetorno As Object, Optional ByVal dados As Dictionary(Of String, Object) = Nothing, Optional ByVal Metodo As Method = Method.POST, Optional ByVal contentType As String = "application/json", Optional ByVal headers As Dictionary(Of String, Object) = Nothing) As Task(Of Dictionary(Of String, Object))
        Try
            Dim client As New RestClient(url)
            Dim request As New RestRequest(Metodo)
            Dim result As New Dictionary(Of String, Object)
            Dim response As IRestResponse

            ' The proxy from utilitarios is set on this client, and the process-wide default proxy
            ' is cleared.
            client.Proxy = utilitarios.ObterProxy()
            WebRequest.DefaultWebProxy = Nothing

            request.AddHeader("Accept", contentType)

            If Not IsNothing(headers) Then
                For Each head In headers
                    request.AddHeader(head.Key, head.Value)
                Next
            End If

            If Not IsNothing(dados) Then
                ' contentType sets both the Accept header and how dados is sent. For JSON, only
                ' the "content" entry is serialized (callers put their body under it) and other keys are ignored. Any other type
                ' sends no body.
                Select Case contentType
                    ' Each pair is URL-encoded and joined with '&'; for example {a:"x y", b:1}
                    ' becomes "a=x+y&b=1".
                    Case "application/x-www-form-urlencoded"
                        Dim vFormData As String = ""
                        For Each Parameter In dados
                            If vFormData <> "" Then vFormData &= "&"
                            vFormData &= String.Format("{0}={1}", WebUtility.UrlEncode(Parameter.Key), WebUtility.UrlEncode(Convert.ToString(Parameter.Value)))
                        Next

                        request.Parameters.Clear()
                        request.AddParameter(contentType, vFormData, ParameterType.RequestBody)

                    Case "application/json"
                        request.Parameters.Clear()
                        If dados.ContainsKey("content") Then
                            request.AddParameter(contentType, JsonConvert.SerializeObject(dados("content")), ParameterType.RequestBody)
                        End If
                End Select
            End If

            If Not String.IsNullOrEmpty(_token) Then
                request.AddHeader("Authorization", "Bearer " & _token)
            End If

            ' The TLS 1.2 setting is process-wide and is applied before every call.
            ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12

            response = Await client.ExecuteTaskAsync(request).ConfigureAwait(False)

            ' Transport failures are rethrown as a plain Exception, and the general Catch below
            ' then logs them with the URL.
            If Not IsNothing(response.ErrorException) Then
                Throw New Exception(response.ErrorException.Message)
            End If

            If TratarRetornoApi(response) Then
                Dim responseHeader As New Dictionary(Of String, Object)
                ' Header names are lowercased so that ObterTokenC can find "expires" whatever case
                ' the server uses.
                For Each head In response.Headers
                    responseHeader.Add(head.Name.ToLower, head.Value)
                Next

                result.Add("header", responseHeader)

                If Not IsNothing(objetoRetorno) And Not IsNothing(response.Content) Then
                    Dim type As Type = objetoRetorno.GetType
                    ' A sample whose type name starts with "List" expects a JSON array, and any
                    ' other type expects a non-array. On a mismatch, content is set to Nothing
                    ' instead of failing in deserialization; for example, a List sample with a
                    ' body of "{...}" gives Nothing.
                    If type.Name.StartsWith("List") And Not response.Content.StartsWith("[") Then
                        result.Add("content", Nothing)
                        Return result
                    ElseIf Not type.Name.StartsWith("List") And response.Content.StartsWith("[") Then
                        result.Add("content", Nothing)
                        Return result
                    Else
                        ' settings is shared state and is changed here so that dates are
                        ' deserialized as local time.
                        settings.DateTimeZoneHandling = DateTimeZoneHandling.Local
                        result.Add("content", JsonConvert.DeserializeObject(response.Content, objetoRetorno.GetType, settings))
                    End If
                End If
            End If

            Return result

        Catch wex As WebApiException
            ' Logs the API error body, then rethrows the original exception.
            utilitarios.GravaErroGeral(New Exception(wex.Content), ModuloSistema.Pedido, False)
            Throw wex
        Catch aex As AggregateException
            ' Joins the messages of all inner exceptions behind the URL, logs the result and
            ' throws it as a single exception.
            Dim mensagem As String = "URL: " & url & vbNewLine
            If Not IsNothing(aex.InnerExceptions) Then

                For Each exc In aex.InnerExceptions
                    mensagem &= "Error: " & exc.Message
                Next
                utilitarios.GravaErroGeral(New Exception(mensagem), ModuloSistema.Pedido, False)
                Throw New Exception(mensagem)
            End If
        Catch ex As Exception
            Dim mensagem As String = "URL: " & url & vbNewLine
            mensagem &= "Error: " & ex.Message
            utilitarios.GravaErroGeral(New Exception(mensagem), ModuloSistema.Pedido, False)
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Requests a client-credentials token and returns "token" with "data_expira_token", or Nothing
    ''' when the response has no "content" entry.
    ''' </summary>
    Private Async Function ObterTokenC() As Task(Of Dictionary(Of String, Object))
        Try
            Dim data As New Dictionary(Of String, Object)
            data.Add("grantType", "client_credentials")
            data.Add("clientId", clientId)
            data.Add("clientSecret", clientSecret)

            ' The token endpoint takes form-encoded fields, so the credentials go in the request
            ' body, not as JSON.
            Dim retorno = Await ChamarApi(GwEnum.UrlIfoodMerchant & "/authentication/v1.0/oauth/token", New RespostaOauthToken, data, Method.POST, "application/x-www-form-urlencoded")
            If Not IsNothing(retorno) AndAlso retorno.ContainsKey("content") Then
                Dim content As RespostaOauthToken = CType(retorno("content"), RespostaOauthToken)
                Dim header As Dictionary(Of String, Object) = CType(retorno("header"), Dictionary(Of String, Object))
                Dim expires As Date = Nothing
                ' A response Expires header is preferred and converted to UTC. Otherwise
                ' expiriesIn seconds are added to server time; for example, 10:00:00 plus 21600
                ' gives 16:00:00.
                If header.ContainsKey("expires") Then
                    expires = TimeZoneInfo.ConvertTimeToUtc(CDate(header("expires")))
                ElseIf IsNumeric(content.expiriesIn) Then
                    expires = utilitarios.DataHoraServidor
                    expires = expires.AddSeconds(content.expiriesIn)
                End If

                If IsNothing(expires) Then
                    Throw New Exception("Não foi possível obter data de Expiração do Token!")
                End If

                ' Replaces the raw API result with only the two values that callers use.
                retorno = New Dictionary(Of String, Object) From {
                    {"data_expira_token", expires},
                    {"token", content.accessToken}
                }
                Return retorno
            End If

        Catch ex As Exception
            Throw ex
        End Try
        Return Nothing
    End Function

#End Region

End Class
