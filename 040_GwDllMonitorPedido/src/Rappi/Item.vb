Namespace Rappi
''' <summary>A product or topping of a Rappi order (OrderItem adds its toppings).</summary>
Public Class Item
    Public Property id As String
    Public Property sku As String
    Public Property name As String
    Public Property type As ItemType
    Public Property comments As String
    Public Property price As Double
    Public Property quantity As Integer
End Class
End Namespace
