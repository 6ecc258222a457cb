' Posts order actions for an iFood order to the merchant API: dispatch, request cancellation,
' accept cancellation and deny cancellation. Each method awaits ObterToken before awaiting
' ChamarApi, so the token step finishes before the request. The URL is built from
' GwEnum.UrlIfoodMerchant and the order id. Success returns True; any failure is rethrown, so
' False is never returned.
Imports System.Runtime.InteropServices
Imports GwDllMonitorPedido.cls_ellavo_configuracao_copia
Imports GwEnum.ConfiguracaoEnum
Imports GwEnum.RetornoIFood
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports RestSharp

Partial Public Class cls_funcoes_ifood_merchant_api_v1_0
    Public Async Function SetDispatch(ByVal pedidoIdIfood As String) As Task(Of Boolean)
        Try
            Await ObterToken.ConfigureAwait(False)
            ' No body is passed here, unlike the cancellation request.
            Await ChamarApi($"{GwEnum.UrlIfoodMerchant}/order/v1.0/orders/{pedidoIdIfood}/dispatch", Nothing, Nothing, Method.POST, "application/json", Nothing).ConfigureAwait(False)
        Catch ex As Exception
            Throw ex
        End Try

        Return True
    End Function

    Public Async Function SetRequestCancellation(ByVal pedidoIdIfood As String, ByVal motivo As String, ByVal codigo As String) As Task(Of Boolean)
        Dim content As Dictionary(Of String, Object)

        Try
            content = New Dictionary(Of String, Object)

            ' The reason and code are nested under a single "content" key rather than placed at
            ' the top level.
            content.Add(
                "content",
                New Dictionary(Of String, Object) _
                From {
                    {"reason", motivo},
                    {"cancellationCode", codigo}
                }
            )

            Await ObterToken.ConfigureAwait(False)

            Await ChamarApi($"{GwEnum.UrlIfoodMerchant}/order/v1.0/orders/{pedidoIdIfood}/requestCancellation", Nothing, content, Method.POST, "application/json", Nothing).ConfigureAwait(False)
            ' The token is cleared on success and on failure, so _token is empty after this method
            ' whichever way it ends.
            Me._token = ""
        Catch ex As Exception
            Me._token = ""
            ' The error text is kept in _ocorrencia before rethrowing, which the other methods
            ' here do not do.
            Me._ocorrencia = ex.Message
            Throw ex
        End Try

        Return True
    End Function

    Public Async Function SetAcceptCancellation(ByVal pedidoIdIfood As String) As Task(Of Boolean)
        Try
            Await ObterToken.ConfigureAwait(False)
            Await ChamarApi($"{GwEnum.UrlIfoodMerchant}/order/v1.0/orders/{pedidoIdIfood}/acceptCancellation", Nothing, Nothing, Method.POST, "application/json", Nothing).ConfigureAwait(False)
        Catch ex As Exception
            Throw ex
        End Try

        Return True
    End Function

    Public Async Function SetDenyCancellation(ByVal pedidoIdIfood As String) As Task(Of Boolean)
        Try
            Await ObterToken.ConfigureAwait(False)
            ' This follows the same steps as SetAcceptCancellation but posts to the
            ' denyCancellation path.
            Await ChamarApi($"{GwEnum.UrlIfoodMerchant}/order/v1.0/orders/{pedidoIdIfood}/denyCancellation", Nothing, Nothing, Method.POST, "application/json", Nothing).ConfigureAwait(False)
        Catch ex As Exception
            Throw ex
        End Try

        Return True
    End Function
End Class
