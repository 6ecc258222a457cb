' Splits an order total into four Price parts: items, other fees, discount and amount.
Namespace OpenDelivery.Order
Public Class Total
    Public Property itemsPrice As Price
    Public Property otherFees As Price
    Public Property discount As Price
    Public Property orderAmount As Price
End Class
End Namespace
