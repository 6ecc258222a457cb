' One garnish entry in a dispute, with identifiers, quantity, position index, amount and reason;
' it has Item's members but is a separate type.
Namespace Ifood.Renegociacao
    Public Class GarnishItem
        Public Property id As String
        Public Property uniqueId As String
        Public Property externalCode As String
        Public Property quantity As Integer
        Public Property index As Integer
        Public Property amount As Amount
        Public Property reason As String
    End Class
End Namespace
