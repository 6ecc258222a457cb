' Outcome of a dispute, linked back to it by disputeId, with an enum status, a reason text and the
' alternative chosen.
Imports GwEnum.IFood

Namespace Ifood.Renegociacao
    Public Class HandshakeSettlement
        Public Property id As String
        Public Property disputeId As String
        Public Property status As status
        Public Property reason As String
        Public Property selectedDisputeAlternative As SelectedDisputeAlternative
    End Class
End Namespace
