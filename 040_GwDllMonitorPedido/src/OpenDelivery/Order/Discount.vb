' Holds one discount's amount, its target kind and id, plus sponsorship values.
Namespace OpenDelivery.Order
Public Class Discount
    Public Property amount As Price
    Public Property target As DiscountTypeEnum
    Public Property targetId As String
    Public Property sponsorShipValues As List(Of SponsorShipeValue)
End Class
End Namespace
