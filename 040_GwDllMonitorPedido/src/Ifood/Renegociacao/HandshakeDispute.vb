' Carries one dispute on an order: its own id and a parent dispute id, the requested action and
' message, the alternatives on offer, creation and expiry times, and enum-typed handshake kind,
' group and timeout action. Its metadata holds the items and evidence involved; nothing here
' checks that expiresAt follows createdAt.
Imports GwEnum.IFood

Namespace Ifood.Renegociacao
    Public Class HandshakeDispute
        Public Property disputeId As String
        Public Property parentDisputeId As String
        Public Property action As action
        Public Property message As String
        Public Property alternatives As List(Of DisputeAlternative)
        Public Property expiresAt As DateTime
        Public Property createdAt As DateTime
        Public Property handshakeType As handshakeType
        Public Property handshakeGroup As handshakeGroup
        Public Property timeoutAction As timeoutAction
        Public Property metadata As HandshakeDisputeMetadata
    End Class
End Namespace
