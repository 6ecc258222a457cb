' Plain property bag for an order's delivery: who delivers, destination address, and times.
Namespace OpenDelivery.Order
Public Class Delivery
    Public Property deliveredBy As DeliveredTypeEnum
    Public Property deliveryAddress As Address
    Public Property estimatedDeliveryDateTime As Date
    Public Property deliveryDateTime As Date
End Class
End Namespace
