' Pairs a SponsorshipType name with an amount expressed as a Price.
Namespace OpenDelivery.Order
Public Class SponsorShipeValue
    Public Property name As SponsorshipType
    Public Property amount As Price
End Class
End Namespace
