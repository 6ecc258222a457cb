' Extends Item with a list of nested Item sub-entries and a product-type string.
Namespace AnotaAi

Public Class PedidoItem
    Inherits Item
    Public Property subItems As List(Of Item)
    Public Property tipoProduto As String
End Class

End Namespace
