' Order line: an Item plus its option items and an options price.
Namespace OpenDelivery.Order
Public Class OrderItem
    Inherits Item
    Public Property optionsPrice As Price
    Public Property options As List(Of Item)
End Class
End Namespace
