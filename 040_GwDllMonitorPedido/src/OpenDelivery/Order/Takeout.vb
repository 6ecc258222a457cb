' Records a takeout mode enum value and the DateTime for takeout.
Namespace OpenDelivery.Order
Public Class Takeout
    Public Property mode As TakeoutTypeEnum
    Public Property takeoutDateTime As DateTime
End Class
End Namespace
