' Details of a dispute: the affected items and garnish items, evidence media, and the cancellation
' reasons that may be accepted.
Namespace Ifood.Renegociacao
    Public Class HandshakeDisputeMetadata
        Public Property items As List(Of Item)
        Public Property garnishItems As List(Of GarnishItem)
        Public Property evidences As List(Of Media)
        Public Property acceptCancellationReasons As List(Of NegotiationReasons)
    End Class
End Namespace
