' Wraps two iFood merchant API calls: deleting a merchant interruption and polling order events.
' Both call ObterToken, send the request through ChamarApi against GwEnum.UrlIfoodMerchant, and
' then reset the shared _token to an empty string, whether the request succeeds or throws.
Imports MireVel
Imports GwEnum
Imports TorvaBex
Imports RestSharp

Partial Public Class cls_funcoes_ifood_merchant_api_v1_0

    ''' <summary>
    ''' Both ids are checked before any token or network work, and an empty or Nothing id throws at
    ''' once.
    ''' </summary>
    Public Async Function ExcluirInterrupcao(ByVal merchantId As String, ByVal interruptId As String) As Task
        If String.IsNullOrEmpty(merchantId) Then
            Throw New Exception("Merchant Id não informado!")
        End If

        If String.IsNullOrEmpty(interruptId) Then
            Throw New Exception("Interrupt Id não informado!")
        End If

        Try
            Await ObterToken()
            ' The DELETE response is not inspected, so only an exception signals failure.
            Dim resposta = Await ChamarApi($"{GwEnum.UrlIfoodMerchant}/merchant/v1.0/merchants/{merchantId}/interruptions/{interruptId}", Nothing, Nothing, Method.DELETE, "application/json", Nothing)
            _token = ""
        Catch ex As Exception
            _token = ""
            Throw ex
        End Try
    End Function

    Public Async Function GetPolling(ByVal status As Enuns.StatusPolling?) As Task(Of List(Of RetornoIFood.RespostaPolling))
        ' ObterToken runs before the Try, so if it throws, this method does not clear _token.
        Await ObterToken()
        Dim retorno As List(Of RetornoIFood.RespostaPolling) = Nothing
        Try
            Dim strOrderTypes = ""
            Select Case status
                Case 0, 1, 2, 3, 4, 5
                    strOrderTypes = "ORDER_STATUS"
                Case 6, 7, 9, 10
                    strOrderTypes = "CANCELLATION_REQUEST"
            End Select

            Dim requestHeaders As Dictionary(Of String, Object) = Nothing
            ' The x-polling-merchants header is built only when a merchant id is configured;
            ' without one, the request carries no extra headers.
            If (Not String.IsNullOrEmpty(configuracoes.Geral.IfoodMerchantId)) Then
                requestHeaders = New Dictionary(Of String, Object) From {{"x-polling-merchants", configuracoes.Geral.IfoodMerchantId}}
            End If

            Dim retornoCancellationRequest As Dictionary(Of String, Object)
            ' A Nothing status polls with no types filter; otherwise the filter is whatever
            ' GetDescricaoEnum returns for the status.
            If Not IsNothing(status) Then
                Dim tipos = utilitarios.GetDescricaoEnum(status)
                retornoCancellationRequest = Await ChamarApi($"{GwEnum.UrlIfoodMerchant}/order/v1.0/events:polling?categories=FOOD,FOOD_SELF_SERVICE&types={tipos}", New List(Of RetornoIFood.RespostaPolling), Nothing, Method.GET, "application/json", IIf(String.IsNullOrEmpty(configuracoes.Geral.IfoodMerchantId), Nothing, requestHeaders))
            Else
                retornoCancellationRequest = Await ChamarApi(GwEnum.UrlIfoodMerchant & "/order/v1.0/events:polling?categories=FOOD,FOOD_SELF_SERVICE", New List(Of RetornoIFood.RespostaPolling), Nothing, Method.GET, "application/json", IIf(String.IsNullOrEmpty(configuracoes.Geral.IfoodMerchantId), Nothing, requestHeaders))
            End If
            ' retorno stays Nothing, not an empty list, when the response is Nothing or lacks a
            ' "content" key.
            If Not IsNothing(retornoCancellationRequest) Then
                If retornoCancellationRequest.ContainsKey("content") Then
                    retorno = retornoCancellationRequest("content")
                End If
            End If
            _token = ""
        Catch ex As Exception
            _token = ""
            Throw ex
        End Try
        Return retorno
    End Function

End Class
