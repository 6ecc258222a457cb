' The alternative chosen in a settlement: its id, enum type and selected-alternative metadata.
Imports GwEnum.IFood

Namespace Ifood.Renegociacao
    Public Class SelectedDisputeAlternative
        Public Property id As String
        Public Property type As type
        Public Property metadata As SelectedDisputeAlternativeMetadata
    End Class
End Namespace
