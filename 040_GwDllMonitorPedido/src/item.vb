''' <summary>
''' An item with name, quantity, price, total, amount and notes, plus a TipoProdutoAnotaAi code and
''' a nested list of SubItem entries.
''' </summary>
Public Class Item
    Public Property name As String
    Public Property quantity As Double
    Public Property externalId As String
    Public Property observation As String
    Public Property price As Double
    Public Property total As Double
    Public Property externalCode As TipoProdutoAnotaAi
    Public Property amount As Double
    Public Property subItems As List(Of SubItem)
End Class
