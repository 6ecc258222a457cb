' Pairs a decimal value with a currency string; Total and SponsorShipeValue reuse it.
Namespace OpenDelivery.Order
Public Class Price
    Public Property value As Decimal
    Public Property currency As String

End Class
End Namespace
