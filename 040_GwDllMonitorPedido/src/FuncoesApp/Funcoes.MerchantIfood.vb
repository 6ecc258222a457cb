' Sends merchant interruption removals and iFood order confirmations through one
' cls_funcoes_ifood_merchant_api_v1_0 instance held in iFoodMerchantV_1_0. Whichever method runs
' first creates that instance, and both reuse it afterwards. A confirmation changes local state
' only after SetConfirm reports success. Any exception is passed on to the caller.
Imports RestSharp
Namespace FuncoesApp
Partial Public Class Funcoes


    Async Sub ExcluirInterrupcao(merchantId As String, interruptionId As String)

        Try
            If IsNothing(iFoodMerchantV_1_0) Then
                iFoodMerchantV_1_0 = New cls_funcoes_ifood_merchant_api_v1_0
            End If


            Await iFoodMerchantV_1_0.ExcluirInterrupcao(merchantId, interruptionId).ConfigureAwait(False)

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    Async Function ConfirmarPedidoIfood2(correlationId As String) As Task(Of Boolean)

        Try

            Dim lista As New Generic.List(Of GwEnum.RetornoIFood.RespostaPolling)

            If IsNothing(iFoodMerchantV_1_0) Then
                iFoodMerchantV_1_0 = New cls_funcoes_ifood_merchant_api_v1_0
            End If


            ' On a False result the method returns early, so the order status and its stored API
            ' events stay untouched.
            If Await iFoodMerchantV_1_0.SetConfirm(correlationId).ConfigureAwait(False) = True Then
                AlterarStatusPedido(StatusPollingEnum.CONFIRMED, correlationId)
                DescartarEventosIfoodAPI(correlationId)
            Else
                Return False
            End If


        Catch ex As Exception
            Throw ex
        End Try

        Return True

    End Function


End Class
End Namespace
