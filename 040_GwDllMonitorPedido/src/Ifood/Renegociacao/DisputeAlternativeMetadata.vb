' Limits attached to a dispute alternative: a maximum amount, the allowed extra minutes and the
' allowed reasons for extra time.
Namespace Ifood.Renegociacao
    Public Class DisputeAlternativeMetadata
        Public Property maxAmount As Amount
        Public Property allowedsAdditionalTimeInMinutes As Integer()
        Public Property allowedsAdditionalTimeReasons As List(Of NegotiationReasons)
    End Class
End Namespace
