' Answers cancellation disputes on orders through the iFood merchant API. It can accept or reject
' the cancellation, or reply to one of the dispute's alternatives with an additional-time, benefit
' or refund counterproposal. Each method builds its request body as nested dictionaries under a
' "content" key. It then awaits ObterToken and posts through ChamarApi to an endpoint made from
' GwEnum.UrlIfoodMerchant and the dispute's disputeId. Checks on the arguments throw before any
' token request or network call is made.
Imports MireVel
Imports System.Security.Cryptography
Imports GwEnum.RetornoIFood
Imports GwDllMonitorPedido.Ifood.Renegociacao
Imports System.Data.SqlClient
Imports RestSharp
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json

Partial Public Class cls_funcoes_ifood_merchant_api_v1_0

    'Disputa
    Public Async Function AceitarCancelamento(Disputa As HandshakeDispute, Optional motivo As NegotiationReasons? = Nothing, Optional detalhes As String = "") As Task(Of Dictionary(Of String, Object))
        ' Accepting goes to the /accept endpoint, and motivo and detalhes are both optional. When
        ' motivo is Nothing, raiz stays Nothing, so ChamarApi receives Nothing instead of a body
        ' dictionary.
        Try
            Dim raiz As Dictionary(Of String, Object) = Nothing

            'Adiciona motivo, se existir
            If Not IsNothing(motivo) Then
                raiz = New Dictionary(Of String, Object)
                ' ToString on the nullable enum yields the member's name, so the reason is sent as
                ' text rather than as its numeric value.
                raiz.Add("reason", motivo.ToString())
                raiz.Add("detailReason", detalhes)
                ' ChamarApi sends only the "content" entry as the JSON body.
                raiz = New Dictionary(Of String, Object) From {{"content", raiz}}
            End If

            Dim Headers As New Dictionary(Of String, String)
            Headers.Add("Authorization", "Bearer " & _token)

            ' The token is obtained before ChamarApi is called, and each method in this class
            ' follows the same order.
            Await ObterToken()

            Return Await ChamarApi($"{GwEnum.UrlIfoodMerchant}/order/v1.0/disputes/{Disputa.disputeId}/accept", New JObject, raiz, Method.POST, "application/json", Nothing)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Rejecting requires a motivo. Without one, it throws before any token or API call, so the
    ''' later If always takes its branch.
    ''' </summary>
    Public Async Function RecusarCancelamento(Disputa As HandshakeDispute, Optional motivo As NegotiationReasons? = Nothing, Optional detalhes As String = "") As Task(Of Dictionary(Of String, Object))
        If IsNothing(motivo) Then
            Throw New Exception("Necessário informar um motivo ou justificativa para a recusa do pedido de cancelamento!")
        End If

        Dim raiz As Dictionary(Of String, Object) = Nothing

        Dim Headers As New Dictionary(Of String, String)
        Headers.Add("Authorization", "Bearer " & _token)

        'Adiciona motivo, se existir
        If Not IsNothing(motivo) Then
            raiz = New Dictionary(Of String, Object)
            ' The detalhes text goes out as the reason, or the motivo's name when no text is given.
            raiz.Add("reason", If(String.IsNullOrEmpty(detalhes), motivo.ToString(), detalhes))
            ' ChamarApi sends only the "content" entry as the JSON body.
            raiz = New Dictionary(Of String, Object) From {{"content", raiz}}
        End If

        Await ObterToken()
        Return Await ChamarApi($"{GwEnum.UrlIfoodMerchant}/order/v1.0/disputes/{Disputa.disputeId}/reject", New JObject, raiz, Method.POST, "application/json", Nothing)
    End Function
    ''' <summary>
    ''' idProposta selects which alternative of the dispute is answered in the URL. Only
    ''' ADDITIONAL_TIME is accepted here, and any other type throws.
    ''' </summary>
    Public Async Function ContraPropostaTipoTempoAdicional(Disputa As HandshakeDispute,
                                                           idProposta As String,
                                                           propostaTipo As type,
                                                           tempoAdicional As Integer,
                                                           justificativa As NegotiationReasons) As Task(Of Dictionary(Of String, Object))

        'Verifica o tipo da proposta
        If propostaTipo <> type.ADDITIONAL_TIME Then
            Throw New Exception("A proposta deve ser do tipo ""GwDllMonitorPedido.Ifood.Renegociacao.type.ADDTIONAL_TIME""!")
        End If

        Dim obj As New Dictionary(Of String, Object)
        obj.Add("type", propostaTipo.ToString())
        ' With tempoAdicional = 15, the metadata carries additionalTimeInMinutes = 15 and the
        ' justificativa's member name as additionalTimeReason.
        Dim dados = New With {.additionalTimeInMinutes = tempoAdicional, .additionalTimeReason = justificativa.ToString}
        obj.Add("metadata", dados)
        ' The result has the shape {"content": {"type": ..., "metadata": ...}}, the same wrapping
        ' the accept and reject calls use.
        obj = New Dictionary(Of String, Object) From {{"content", obj}}
        Await ObterToken()

        Return Await ChamarApi($"{GwEnum.UrlIfoodMerchant}/order/v1.0/disputes/{Disputa.disputeId}/alternatives/{idProposta}", New JObject, obj, Method.POST, "application/json", Nothing)
    End Function
    ''' <summary>
    ''' Both BENEFIT and REFUND alternatives share this money-based counterproposal, and any other
    ''' type throws before a token is requested.
    ''' </summary>
    Public Async Function ContraPropostaTipoReembolso(Disputa As HandshakeDispute,
                                                      idProposta As String,
                                                      propostaTipo As type,
                                                      valor As Integer) As Task(Of Dictionary(Of String, Object))

        'Verifica o tipo da proposta
        If propostaTipo <> type.BENEFIT AndAlso propostaTipo <> type.REFUND Then
            Throw New Exception("A proposta deve ser do tipo ""GwDllMonitorPedido.Ifood.Renegociacao.type.BENEFIT"" ou do tipo ""GwDllMonitorPedido.Ifood.Renegociacao.type.REFUND""!")
        End If

        'Tipo
        Dim montante As New Amount
        ' The currency is always BRL and valor is stored unchanged. For valor = 500, the metadata
        ' wraps an Amount with value 500 and currency BRL.
        montante.currency = "BRL"
        montante.value = valor

        Dim dados As New GenericMetaData(Of Amount)(montante)

        Dim obj As New Dictionary(Of String, Object)
        obj.Add("type", propostaTipo.ToString())
        obj.Add("metadata", dados)
        obj = New Dictionary(Of String, Object) From {{"content", obj}}
        Await ObterToken()

        ' It posts to the same alternatives/{idProposta} endpoint as the additional-time
        ' counterproposal, and only the metadata shape differs.
        Return Await ChamarApi($"{GwEnum.UrlIfoodMerchant}/order/v1.0/disputes/{Disputa.disputeId}/alternatives/{idProposta}", New JObject, obj, Method.POST, "application/json", Nothing)
    End Function

End Class
