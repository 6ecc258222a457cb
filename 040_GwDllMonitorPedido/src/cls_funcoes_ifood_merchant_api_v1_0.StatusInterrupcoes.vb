' Wraps the iFood merchant API routes for operation status and interruptions. Each public method
' follows the same path: reject an empty merchant id, await ObterToken, and pass a route URL plus
' an empty instance of the expected result type to ChamarApi. It then takes the "content" entry
' out of the returned dictionary. The shared _token field is cleared after every call, whether it
' succeeds or fails, so the next call must obtain a token again. FormatarDataInterrupcao turns
' interruption dates into round-trip text before they are posted.
Imports GwEnum
Imports GwEnum.RetornoIFood

Partial Public Class cls_funcoes_ifood_merchant_api_v1_0

    ''' <summary>
    ''' Esta rota retorna uma lista contendo o estado de todas as operações.
    ''' </summary>
    Public Async Function ObterStatusMerchant(merchantId As String) As Task(Of List(Of RespostaMerchantStatus))
        ' In VB a Nothing string compares equal to "", so a missing id is rejected here as well as
        ' an empty one.
        If merchantId = "" Then
            Throw New Exception("MerchantId não informado!")
        End If

        Dim respMerchant As List(Of RespostaMerchantStatus) = Nothing

        Try

            Await ObterToken.ConfigureAwait(False)

            ' The empty list tells ChamarApi which type to deserialize into, and this GET sends no
            ' body.
            Dim resp = Await ChamarApi($"{GwEnum.UrlIfoodMerchant}/merchant/v1.0/merchants/{merchantId}/status",
                                       New List(Of RespostaMerchantStatus), Nothing,
                                       RestSharp.Method.GET, "application/json", Nothing).ConfigureAwait(False)

            ' If the call returns nothing or the result has no "content" key, the method returns
            ' Nothing rather than an empty list.
            If Not IsNothing(resp) Then
                If resp.ContainsKey("content") Then
                    respMerchant = resp("content")
                End If
            End If

            _token = ""

        Catch ex As CytaRio.WebApiException
            ' A WebApiException is rethrown without clearing _token, so the token is kept after
            ' that kind of failure. Any other exception clears it first.
            Throw ex
        Catch ex As Exception
            _token = ""
            Throw ex
        End Try

        Return respMerchant
    End Function

    ''' <summary>
    ''' Esta rota retorna o estado de uma única operação.
    ''' </summary>
    Public Async Function ObterStatusOperacaoPorMerchant(merchantId As String, operacao As Enuns.IfoodMerchantOperacoes) As Task(Of RespostaMerchantStatus)
        If merchantId = "" Then
            Throw New Exception("MerchantId não informado!")
        End If

        Dim respMerchant As RespostaMerchantStatus = Nothing

        Try

            Await ObterToken.ConfigureAwait(False)

            ' The enum member's name becomes the last path segment, which selects the status of a
            ' single operation.
            Dim resp = Await ChamarApi($"{GwEnum.UrlIfoodMerchant}/merchant/v1.0/merchants/{merchantId}/status/{operacao.ToString}",
                                       New RespostaMerchantStatus).ConfigureAwait(False)

            If Not IsNothing(resp) Then
                If resp.ContainsKey("content") Then
                    respMerchant = resp("content")
                End If
            End If

            _token = ""

        Catch ex As Exception
            _token = ""
            Throw ex
        End Try

        Return respMerchant
    End Function

    ''' <summary>
    ''' Esta rota retorna a lista de interrupções agendadas para um restaurante.
    ''' </summary>
    Public Async Function ObterListaDeInterrupcoes(merchantId As String) As Task(Of List(Of RespostaInterruption))
        If merchantId = "" Then
            Throw New Exception("MerchantId não informado!")
        End If

        Dim respMerchant As List(Of RespostaInterruption) = Nothing

        Try

            Await ObterToken.ConfigureAwait(False)

            Dim resp = Await ChamarApi($"{GwEnum.UrlIfoodMerchant}/merchant/v1.0/merchants/{merchantId}/interruptions",
                                       New List(Of RespostaInterruption), Nothing,
                                       RestSharp.Method.GET, "application/json", Nothing).ConfigureAwait(False)

            ' As with the status routes, a missing response or a missing "content" key yields
            ' Nothing, not an empty list.
            If Not IsNothing(resp) Then
                If resp.ContainsKey("content") Then
                    respMerchant = resp("content")
                End If
            End If

            _token = ""

        Catch ex As Exception
            _token = ""
            Throw ex
        End Try

        Return respMerchant
    End Function

    ''' <summary>
    ''' Esta rota cria uma interrupção para um restaurante.
    ''' </summary>
    Public Async Function CriarInterrupcao(interrupcao As RespostaInterruption) As Task(Of RespostaInterruption)
        ' The argument's id field carries the merchant id. It is used only in the URL, and the id
        ' inside the request body is sent empty.
        If interrupcao.id = "" Then
            Throw New Exception("Merchant Id não informado!")
        End If

        If IsNothing(interrupcao.start) Then
            Throw New Exception("Data Inicial não informada!")
        End If

        If IsNothing(interrupcao.end) Then
            Throw New Exception("Data Final não informada!")
        End If

        Dim respInterrupcao As RespostaInterruption = Nothing

        Try

            Await ObterToken.ConfigureAwait(False)

            ' The request body wraps the interruption under a "content" key, and both dates pass
            ' through FormatarDataInterrupcao.
            Dim bodyReq As New Dictionary(Of String, Object)
            bodyReq.Add("content", New Dictionary(Of String, Object) From {
                        {"id", ""},
                        {"description", interrupcao.description},
                        {"start", FormatarDataInterrupcao(interrupcao.start)},
                        {"end", FormatarDataInterrupcao(interrupcao.end)}
            })

            ' This POST is awaited without ConfigureAwait(False), unlike the calls in the other
            ' methods.
            Dim resp = Await ChamarApi($"{GwEnum.UrlIfoodMerchant}/merchant/v1.0/merchants/{interrupcao.id}/interruptions",
                                       New RespostaInterruption, bodyReq,
                                       RestSharp.Method.POST, "application/json", Nothing)

            If Not IsNothing(resp) Then
                If resp.ContainsKey("content") Then
                    respInterrupcao = resp("content")
                End If
            End If

            _token = ""

        Catch ex As Exception
            _token = ""
            Throw ex
        End Try

        Return respInterrupcao
    End Function

    ''' <summary>
    ''' Formata a data no padrão round-trip com indicação de fuso; datas sem Kind definido são enviadas como UTC.
    ''' </summary>
    Private Shared Function FormatarDataInterrupcao(data As DateTime) As String
        ' A value with no Kind is treated as already being UTC. The "o" format writes it with no
        ' offset, so a lowercase "z" is appended to mark it as UTC.
        If data.Kind = DateTimeKind.Unspecified Then
            Return $"{data.ToString("o")}z"
        End If
        ' Local values are converted to UTC first. For both Local and Utc kinds, "o" then ends in
        ' an uppercase "Z", while Unspecified values end in the lowercase "z" added above.
        Return data.ToUniversalTime().ToString("o")
    End Function

End Class
