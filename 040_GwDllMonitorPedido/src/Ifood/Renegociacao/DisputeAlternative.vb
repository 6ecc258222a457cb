' One offered option in a dispute: an identifier, an enum type and metadata limits.
Imports GwEnum.IFood

Namespace Ifood.Renegociacao
    Public Class DisputeAlternative
        Public Property id As String
        Public Property type As type
        Public Property metadata As DisputeAlternativeMetadata
    End Class
End Namespace
