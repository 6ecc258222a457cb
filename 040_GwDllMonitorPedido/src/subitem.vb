''' <summary>
''' Repeats Item's fields except amount and subItems, so nesting stops at one level.
''' </summary>
Public Class SubItem
    Public Property name As String
    Public Property quantity As Double
    Public Property externalId As String
    Public Property observation As String
    Public Property price As Double
    Public Property total As Double
    Public Property externalCode As TipoProdutoAnotaAi
End Class
